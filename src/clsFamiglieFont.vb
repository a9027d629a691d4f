Imports System.Collections.Specialized

''' <summary>
''' The named font groups. The names are in the collection given to New (My.Settings.Famiglie);
''' My.Settings.ElencoFontFamiglie holds one string per group, its name then its fonts joined by
''' ";" ("Titoli;Arial;Verdana"), as the F2 import writes them. Both are kept in step.
''' </summary>
Public Class clsFamiglieFont

    Private colFamiglie As StringCollection

    Public Sub New(Famiglie As StringCollection)
        colFamiglie = Famiglie
    End Sub

    Public Function getElencoFamiglie() As String()
        Return colFamiglie.Cast(Of String).ToArray
    End Function

    Public Function AggiungiNuovaFamiglia(NomeFamiglia As String) As Boolean
        If colFamiglie.Contains(NomeFamiglia) Then Return False
        colFamiglie.Add(NomeFamiglia)
        My.Settings.ElencoFontFamiglie.Add(NomeFamiglia)
        Return True
    End Function

    Public Function getElencoFontFamiglia(NomeFamiglia As String) As String()
        Dim inF As Integer = IndiceFamiglia(NomeFamiglia)
        If inF < 0 Then Return New String() {}
        ' The first element is the group name; an empty element ("Titoli;") is no font.
        Return My.Settings.ElencoFontFamiglie(inF).Split(";").Skip(1).Where(Function(f) f.Length > 0).ToArray
    End Function

    Public Sub RimuoviFamiglia(NomeFamiglia As String)
        Dim inF As Integer = IndiceFamiglia(NomeFamiglia)
        If inF >= 0 Then My.Settings.ElencoFontFamiglie.RemoveAt(inF)
        colFamiglie.Remove(NomeFamiglia)
    End Sub

    Public Sub AggiungiAFamiglia(NomeFont As String, NomeFamiglia As String)
        Dim lstFont As List(Of String) = getElencoFontFamiglia(NomeFamiglia).ToList
        If Not lstFont.Contains(NomeFont) Then
            lstFont.Add(NomeFont)
            ScriviFamiglia(NomeFamiglia, lstFont)
        End If
    End Sub

    Public Sub RimuoviDaFamiglia(NomeFont As String, NomeFamiglia As String)
        Dim lstFont As List(Of String) = getElencoFontFamiglia(NomeFamiglia).ToList
        If lstFont.Remove(NomeFont) Then ScriviFamiglia(NomeFamiglia, lstFont)
    End Sub

    Private Function IndiceFamiglia(NomeFamiglia As String) As Integer
        With My.Settings.ElencoFontFamiglie
            For inF As Integer = 0 To .Count - 1
                If .Item(inF).Split(";")(0) = NomeFamiglia Then Return inF
            Next
        End With
        Return -1
    End Function

    Private Sub ScriviFamiglia(NomeFamiglia As String, lstFont As List(Of String))
        Dim strFamiglia As String = String.Join(";", {NomeFamiglia}.Concat(lstFont))
        Dim inF As Integer = IndiceFamiglia(NomeFamiglia)
        If inF < 0 Then
            My.Settings.ElencoFontFamiglie.Add(strFamiglia)
        Else
            My.Settings.ElencoFontFamiglie(inF) = strFamiglia
        End If
    End Sub

End Class
