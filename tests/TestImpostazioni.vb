Imports System.Configuration
Imports Microsoft.Win32

''' <summary>Jobs 13 and 14: importing the old settings with F2, and closing with the settings kept.</summary>
Public Class TestImpostazioni

    ''' <summary>
    ''' The registry key where the classic VB SaveSetting keeps an application's settings; the
    ''' import is fed through its Font and Famiglie subkeys.
    ''' </summary>
    Private Const CHIAVE As String = "SOFTWARE\VB and VBA Program Settings\Elenco Font"

    ''' <summary>
    ''' Each value of a subkey by name, or Nothing when the subkey does not exist.
    ''' </summary>
    Private Function Valori(sottochiave As String) As Dictionary(Of String, Object)
        Using k As RegistryKey = Registry.CurrentUser.OpenSubKey(CHIAVE & "\" & sottochiave)
            Return k?.GetValueNames.ToDictionary(Function(n) n, Function(n) k.GetValue(n))
        End Using
    End Function

    ''' <summary>
    ''' Nothing stands for a subkey that did not exist, so none is created for it; CreateSubKey
    ''' opens the key or makes it along with any missing parents.
    ''' </summary>
    Private Sub Scrivi(sottochiave As String, valori As Dictionary(Of String, Object))
        If valori Is Nothing Then Return
        Using k As RegistryKey = Registry.CurrentUser.CreateSubKey(CHIAVE & "\" & sottochiave)
            For Each v In valori
                k.SetValue(v.Key, v.Value)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub F2_ImportaFamiglieDalRegistroOLoDiceSeMancano()
        ' The user's registry keys and the test host's saved settings are put back at the end.
        My.Settings.Reload()
        ' Every setting's value is kept so the finally block can write them back and save.
        Dim impostazioni = My.Settings.Properties.Cast(Of SettingsProperty).ToDictionary(Function(p) p.Name, Function(p) My.Settings(p.Name))
        ' The first missing key on the path to CHIAVE is the one this test creates, so deleting
        ' its tree at the end undoes it; when all three exist this is Nothing.
        Dim nuova As String = {"SOFTWARE", "SOFTWARE\VB and VBA Program Settings", CHIAVE}.FirstOrDefault(Function(k) Registry.CurrentUser.OpenSubKey(k) Is Nothing)
        Dim sottochiavi = {"Font", "Famiglie"}.ToDictionary(Function(k) k, Function(k) Valori(k))
        Try
            For Each k In sottochiavi.Keys
                ' False lets an absent subkey pass without an exception.
                Registry.CurrentUser.DeleteSubKeyTree(CHIAVE & "\" & k, False)
            Next
            ' With no old settings, F2 asks first and then reports that none were found; the form
            ' stays open.
            Using frm = ApriFrmMain(), risposte As New Risposte(DialogResult.Yes)
                Premi(frm, Keys.F2)
                Assert.Equal({"Importa Impostazioni", "Importa Impostazioni"}, risposte.Titoli)
                Assert.True(frm.Visible)
            End Using

            ' With the Font key alone the groups are imported with no fonts.
            Scrivi("Font", New Dictionary(Of String, Object) From {{"Famiglie", "Titoli;Corpo"}})
            ' Yes to the question, OK to the notice, then Yes to a window titled NOME_APP.
            Using frm = ApriFrmMain(), risposte As New Risposte(DialogResult.Yes, DialogResult.OK, DialogResult.Yes)
                Premi(frm, Keys.F2)
                Assert.Equal({"Importa Impostazioni", "Importa Impostazioni", FrmMain.NOME_APP}, risposte.Titoli)
            End Using
            ' Read from the settings in memory, before any reload.
            Assert.Equal({"Titoli", "Corpo"}, New clsFamiglieFont(My.Settings.Famiglie).getElencoFamiglie())

            ' Famiglie holds one value per group, its fonts joined by ";", and an empty string for
            ' Corpo.
            Scrivi("Famiglie", New Dictionary(Of String, Object) From {{"Titoli", "Arial;Verdana"}, {"Corpo", ""}})
            Using frm = ApriFrmMain(), risposte As New Risposte(DialogResult.Yes, DialogResult.OK, DialogResult.Yes)
                Premi(frm, Keys.F2)
                Assert.Equal({"Importa Impostazioni", "Importa Impostazioni", FrmMain.NOME_APP}, risposte.Titoli)
                ' This time the import ends by closing the form.
                Assert.False(frm.Visible)
            End Using

            ' Reload reads what was saved, so the imported groups and fonts must have been saved
            ' by the import.
            My.Settings.Reload()
            Dim importate As New clsFamiglieFont(My.Settings.Famiglie)
            Assert.Equal({"Titoli", "Corpo"}, importate.getElencoFamiglie())
            Assert.Equal({"Arial", "Verdana"}, importate.getElencoFontFamiglia("Titoli"))
            Assert.Empty(importate.getElencoFontFamiglia("Corpo"))
        Finally
            ' Keys this test created are removed; the existing subkeys are cleared and rewritten
            ' from the snapshot, and each setting is restored and saved.
            If nuova IsNot Nothing Then Registry.CurrentUser.DeleteSubKeyTree(nuova, False)
            For Each k In sottochiavi
                Registry.CurrentUser.DeleteSubKeyTree(CHIAVE & "\" & k.Key, False)
                Scrivi(k.Key, k.Value)
            Next
            For Each i In impostazioni
                My.Settings(i.Key) = i.Value
            Next
            My.Settings.Save()
        End Try
    End Sub

    <Fact>
    Public Sub Chiusura_NoRestaSiSalvaEsempiColoriETesto()
        Dim nome As String
        Using frm = ApriFrmMain()
            ' Slots 1 and 2 are filled and slot 1 is closed, so at the next start the font of slot
            ' 2 is expected in slot 1.
            Genera(frm.GrdFont, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 2))
            Genera(frm.GrdFont, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 3))
            nome = frm.lblNomeFonteEsempio2.Text
            frm.cmdChiudiEsempio1.PerformClick()
            frm.TxtEsempio.Text = "Prova"
            ' The colours are set on the swatches directly, without the dialog, and closing saves
            ' them from there.
            frm.lblColoreFont.BackColor = Color.Green
            frm.lblColoreSfondo.BackColor = Color.Yellow

            ' No to the closing question keeps the form open; Yes closes it.
            Using New Risposte(DialogResult.No)
                frm.Close()
            End Using
            Assert.True(frm.Visible)
            Using New Risposte(DialogResult.Yes)
                frm.Close()
            End Using
            Assert.False(frm.Visible)
        End Using

        ' A new form without Reload shows the one remaining font in slot 1 with the saved text and
        ' colours.
        Using frm As New FrmMain
            frm.Show()
            Assert.True(frm.pnlEsempio1.Visible)
            Assert.False(frm.pnlEsempio2.Visible)
            Assert.Equal(nome, frm.lblNomeFonteEsempio1.Text)
            Assert.Equal(nome, frm.lblEsempio1.Font.Name)
            Assert.Equal("Prova", frm.lblEsempio1.Text)
            Assert.Equal(Color.Green, frm.lblEsempio1.ForeColor)
            Assert.Equal(Color.Yellow, frm.lblEsempio1.BackColor)
        End Using
    End Sub

End Class
