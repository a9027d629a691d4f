''' <summary>Job 12: the character map of the selected face.</summary>
Public Class TestMappa

    ''' <summary>
    ''' Selects the row, opens the map and returns the one open FrmMappaCaratteri; Single fails on
    ''' none or on two.
    ''' </summary>
    Private Function ApriMappa(frm As FrmMain, inR As Integer) As FrmMappaCaratteri
        frm.GrdFont.CurrentCell = frm.GrdFont.Rows(inR).Cells(0)
        frm.cmdMostraMappaCaratteri.PerformClick()
        Return Application.OpenForms.OfType(Of FrmMappaCaratteri).Single
    End Function

    ''' <summary>
    ''' Each character's label is named after its code, as "lblCarattere65" for "A".
    ''' </summary>
    Private Function Carattere(mappa As FrmMappaCaratteri, codice As Integer) As Label
        Return mappa.Controls("lblCarattere" & codice)
    End Function

    <Fact>
    Public Sub Mappa_CaratteriDa33A255ClicDoppioClicECopia()
        Using frm = ApriFrmMain(), mappa = ApriMappa(frm, 2)
            Dim nome As String = frm.GrdFont.Rows(2).Cells(0).Style.Font.Name
            Assert.Equal("Mappa Caratteri - " & nome, mappa.Text)
            ' Codes 33 to 255 inclusive make 255 - 33 + 1 = 223 labels, all drawn in the selected
            ' font.
            Assert.Equal(223, mappa.Controls.OfType(Of Label).Count(Function(l) l.Name.StartsWith("lblCarattere")))
            Assert.Equal(nome, Carattere(mappa, 255).Font.Name)
            ' Code 48 sits straight below 33, so a row holds 15 characters and the next row lies
            ' 34 pixels lower.
            Assert.Equal(Carattere(mappa, 33).Left, Carattere(mappa, 48).Left)
            Assert.Equal(Carattere(mappa, 33).Top + 34, Carattere(mappa, 48).Top)

            ' The selection shows the character enlarged and its Alt code as four digits, 65 as
            ' "0065".
            Genera(Carattere(mappa, 65), "OnClick", EventArgs.Empty)
            Assert.True(mappa.LblCarattereSelezionato.Visible)
            Assert.Equal("A", mappa.LblCarattereSelezionato.Text)
            Assert.Equal("Tasto Assegnato:  ALT + 0065", mappa.lblInfo.Text)
            ' Arrows move by one code sideways and by 15 up or down: 65 right is 66, then down is
            ' 81, "Q"; up and left return to 65.
            Premi(mappa.RtbClipbord, Keys.Right)
            Premi(mappa.RtbClipbord, Keys.Down)
            Assert.Equal("Q", mappa.LblCarattereSelezionato.Text)
            Premi(mappa.RtbClipbord, Keys.Up)
            Premi(mappa.RtbClipbord, Keys.Left)
            Assert.Equal("A", mappa.LblCarattereSelezionato.Text)

            ' Each double click appends its character to the box, which enables copying to the
            ' clipboard.
            Genera(Carattere(mappa, 65), "OnDoubleClick", EventArgs.Empty)
            Genera(Carattere(mappa, 66), "OnDoubleClick", EventArgs.Empty)
            Assert.Equal("AB", mappa.RtbClipbord.Text)
            Assert.True(mappa.CmdCopia.Enabled)
            mappa.CmdCopia.PerformClick()
            Assert.Equal("AB", Clipboard.GetText())

            ' Selecting another row retitles the open map; the character, the enlarged copy and
            ' the info label must still draw text within 2 pixels of their edges.
            frm.GrdFont.CurrentCell = frm.GrdFont.Rows(3).Cells(0)
            Assert.Equal("Mappa Caratteri - " & frm.GrdFont.Rows(3).Cells(0).Style.Font.Name, mappa.Text)
            Genera(Carattere(mappa, 65), "OnClick", EventArgs.Empty)
            Assert.True(mappa.LblCarattereSelezionato.Font.Size > Carattere(mappa, 65).Font.Size)
            For Each lbl In {Carattere(mappa, 65), mappa.LblCarattereSelezionato, mappa.lblInfo}
                Assert.True(HaTesto(lbl, New Rectangle(2, 2, lbl.Width - 4, lbl.Height - 4)), lbl.Name)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Mappa_LeFrecceNonEsconoDallaGriglia()
        Using frm = ApriFrmMain(), mappa = ApriMappa(frm, 2)
            ' At the edges the selection stays put: Left from 33 has no lower code, and Down from
            ' 250 would give 265, past 255; the enlarged label's Tag holds the selected code.
            For Each caso In {(33, Keys.Left), (250, Keys.Down)}
                Genera(Carattere(mappa, caso.Item1), "OnClick", EventArgs.Empty)
                Premi(mappa.RtbClipbord, caso.Item2)
                Assert.Equal(caso.Item1, mappa.LblCarattereSelezionato.Tag)
            Next
        End Using
    End Sub

End Class
