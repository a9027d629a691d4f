''' <summary>
''' Shows a character map for a chosen font. AggiornaMappa sizes the fonts, builds a 15-column grid
''' of labels for codes 33 to 255 on the first call, or only changes their font on later calls, and
''' then shows the form. Each grid label's Tag holds its character code, and the click, double-click
''' and arrow-key handlers all read it. A click shows an enlarged copy with a shadow and its Alt
''' code. A double-click appends the character to the rich text box, whose contents CmdCopia puts on
''' the clipboard.
''' </summary>
Public Class FrmMappaCaratteri


    Private Sub FrmMappaCaratteri_Click(sender As Object, e As EventArgs) Handles MyBase.Click
        ' Clicking empty form space clears the selection, and hiding the enlarged label also turns
        ' off arrow-key navigation in RtbClipbord_KeyDown.
        LblCarattereSelezionato.Visible = False
        lblOmbra.Visible = False
        lblInfo.Text = ""

    End Sub


    Friend Sub AggiornaMappa(NomeFont As String)
        Me.Text = "Mappa Caratteri - " & NomeFont
        ' Grid codes start at 33, after the control characters and space.
        Dim CodiceCarattere As Integer = 33
        Dim Altezza As SizeF
        Dim DimMaxSimbolo As Int16
        ' Tries sizes from 60 down and keeps the largest whose "A" fits the 70x70 enlarged label,
        ' 68 pixels high inside its border: Mono draws no text taller than that.
        For i = 60 To 5 Step -1
            Dim FontMisur As New Font(NomeFont, i, FontStyle.Regular)
            Altezza = TextRenderer.MeasureText("A", FontMisur)
            FontMisur.Dispose()
            If Altezza.Height <= 68 Then
                DimMaxSimbolo = i
                Exit For
            End If
        Next i
        LblCarattereSelezionato.Font = New Font(NomeFont, DimMaxSimbolo, FontStyle.Regular)
        ' Removing the handler before adding it keeps exactly one subscription across repeated
        ' calls, so one double-click on the enlarged character appends it only once.
        RemoveHandler LblCarattereSelezionato.DoubleClick, AddressOf LblCarattereDoubleClick
        AddHandler LblCarattereSelezionato.DoubleClick, AddressOf LblCarattereDoubleClick

        ' Same search against a grid cell, 35 pixels and 33 inside its border.
        For i = 40 To 5 Step -1
            Dim FontMisur As New Font(NomeFont, i, FontStyle.Regular)
            Altezza = TextRenderer.MeasureText("A", FontMisur)
            FontMisur.Dispose()
            If Altezza.Height <= 33 Then
                DimMaxSimbolo = i
                Exit For
            End If
        Next i

        ' The grid's labels share one font.
        Dim FontCella As New Font(NomeFont, DimMaxSimbolo, FontStyle.Regular)
        ' Later calls reuse the existing grid and only change fonts; the old one is released once
        ' every label has the new one.
        If Controls.ContainsKey("lblCarattere33") Then
            ' The old font is captured before any label is switched, so it is disposed only after
            ' no grid label still uses it.
            Dim FontVecchio As Font = Controls("lblCarattere33").Font
            For Each ctl As Control In Me.Controls
                ' Only the grid's labels: the enlarged character and the info line keep their size.
                If TypeOf ctl Is Label AndAlso ctl.Name Like "lblCarattere#*" Then
                    ctl.Font = FontCella
                End If
            Next
            FontVecchio.Dispose()
        Else
            For i = 0 To 14
                For j = 0 To 14
                    Dim lblcarattere As New Label()
                    ' The cell at row i and column j holds code 33 + 15*i + j. For example, "A"
                    ' (65) is at i=2, j=2, at (93,93). The 34-pixel step with 35-pixel cells makes
                    ' neighbouring borders overlap by one pixel.
                    lblcarattere.Location = New Point(j * 34 + 25, i * 34 + 25)
                    lblcarattere.Size = New Size(35, 35)

                    lblcarattere.AutoSize = False
                    lblcarattere.BorderStyle = BorderStyle.FixedSingle
                    lblcarattere.BackColor = Color.White
                    lblcarattere.TextAlign = ContentAlignment.MiddleCenter
                    With lblcarattere
                        Me.Controls.Add(lblcarattere)
                        .Visible = True
                        ' The Tag is the only link from a label back to its code for every handler
                        ' below.
                        .Tag = CodiceCarattere
                        .Text = Chr(CodiceCarattere)
                        .Font = FontCella
                        .Name = "lblCarattere" & CodiceCarattere
                        AddHandler lblcarattere.Click, AddressOf LblCarattereClick
                        AddHandler lblcarattere.DoubleClick, AddressOf LblCarattereDoubleClick
                    End With

                    CodiceCarattere += 1
                    ' Leaving the inner loop at 256 ends the last row after 13 cells, because code
                    ' 243 starts row 14. The outer loop ends anyway, since i is already 14.
                    If CodiceCarattere = 256 Then Exit For
                Next j
            Next i
        End If
        ' The clipboard box uses the cell-sized font, not the enlarged one.
        RtbClipbord.Font = New Font(NomeFont, DimMaxSimbolo, FontStyle.Regular)
        Me.Show()
    End Sub

    Public Sub LblCarattereClick(sender As Object, e As EventArgs)
        LblCarattereSelezionato.Tag = sender.tag
        MostraCarattere(sender)
    End Sub
    Public Sub LblCarattereDoubleClick(sender As Object, e As EventArgs)
        ' The Tag of either a grid cell or the enlarged label is converted back to its character
        ' and appended.
        RtbClipbord.Text = RtbClipbord.Text & Chr(sender.tag)
        CmdCopia.Enabled = True
    End Sub

    Private Sub CmdCopia_Click(sender As Object, e As EventArgs) Handles CmdCopia.Click
        With RtbClipbord
            .SelectAll()
            .Copy()
        End With
    End Sub

    Private Sub RtbClipbord_TextChanged(sender As Object, e As EventArgs) Handles RtbClipbord.TextChanged
        ' This also disables copying when the user empties the box.
        CmdCopia.Enabled = RtbClipbord.TextLength > 0
    End Sub

    Private Sub RtbClipbord_KeyDown(sender As Object, e As KeyEventArgs) Handles RtbClipbord.KeyDown
        Dim NumCarattereScelto As Long
        If LblCarattereSelezionato.Visible Then
            ' A step of 15 moves one grid row, so Down from 65 gives 80, directly below. Any other
            ' key leaves the value at 0, which fails the range check.
            Select Case e.KeyCode
                Case Keys.Left
                    NumCarattereScelto = LblCarattereSelezionato.Tag - 1
                Case Keys.Right
                    NumCarattereScelto = LblCarattereSelezionato.Tag + 1
                Case Keys.Down
                    NumCarattereScelto = LblCarattereSelezionato.Tag + 15
                Case Keys.Up
                    NumCarattereScelto = LblCarattereSelezionato.Tag - 15
            End Select
            Dim CarattereDaEvidenziare
            If NumCarattereScelto > 32 And NumCarattereScelto < 256 Then
                For Each ctl As Control In Me.Controls
                    ' This finds the first control whose Tag equals the target code, other than
                    ' the enlarged label itself.
                    If ctl.Tag = NumCarattereScelto AndAlso (ctl.Name <> LblCarattereSelezionato.Name) Then
                        CarattereDaEvidenziare = ctl
                        Exit For
                    End If
                Next
                If Not CarattereDaEvidenziare Is Nothing Then
                    MostraCarattere(CarattereDaEvidenziare)
                End If

            End If
        End If
    End Sub
    Private Sub MostraCarattere(sender As Object)

        With LblCarattereSelezionato
            .text = sender.Text
            ' The enlarged label is shifted 15 pixels up and left of the cell, so it covers the
            ' cell and its surroundings.
            .Location = New Point((sender.Location.X - 15), (sender.Location.Y - 15))
            .Visible = True
            .Tag = sender.tag
        End With
        With lblOmbra
            ' The shadow sits 3 pixels below and right of the enlarged label.
            .Location = New Point(LblCarattereSelezionato.Location.X + 3, LblCarattereSelezionato.Location.Y + 3)
            .Visible = True
        End With
        ' The code is padded to four digits, so 65 shows as 0065.
        lblInfo.Text = "Tasto Assegnato:  ALT + " & Format(sender.tag, "0000")
    End Sub

    Private Sub FrmMappaCaratteri_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        ' The line goes on the paint event's own surface, which the double buffer shows.
        Using PennaBlu As New System.Drawing.Pen(Color.Blue, 2)
            ' The line at y=570 lies below the grid, whose last row ends at 14*34+25+35 = 536.
            e.Graphics.DrawLine(PennaBlu, 10, 570, 550, 570)
        End Using
    End Sub
End Class
