''' <summary>Jobs 6 to 9: the sample text, its style, hiding and locking slots, picking a sample.</summary>
Public Class TestEsempi

    ''' <summary>
    ''' The text the sample box goes back to when it is emptied or left blank.
    ''' </summary>
    Private Const PREDEFINITO As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ1234567890"

    ''' <summary>
    ''' Opens the form and double-clicks the given rows in turn, so each one fills the next free
    ''' sample slot.
    ''' </summary>
    Private Function EsempiDelleRighe(ParamArray righe() As Integer) As FrmMain
        Dim frm As FrmMain = ApriFrmMain()
        For Each inR In righe
            Genera(frm.GrdFont, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, inR))
        Next
        Return frm
    End Function

    ''' <summary>
    ''' The six sample labels, in slot order.
    ''' </summary>
    Private Function Esempi(frm As FrmMain) As Label()
        Return {frm.lblEsempio1, frm.lblEsempio2, frm.lblEsempio3, frm.lblEsempio4, frm.lblEsempio5, frm.lblEsempio6}
    End Function

    <Fact>
    Public Sub TestoEsempio_InOgniEsempioEVuotoTornaAlPredefinito()
        ' Only slot 1 holds a font here, yet all six labels take the new text, hidden ones too.
        Using frm = EsempiDelleRighe(2)
            frm.TxtEsempio.Text = "Prova di stampa"
            Assert.All(Esempi(frm), Sub(l) Assert.Equal("Prova di stampa", l.Text))
            ' A click in the sample box selects all of its text.
            Genera(frm.TxtEsempio, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Assert.Equal(frm.TxtEsempio.Text.Length, frm.TxtEsempio.SelectionLength)

            ' Blanks alone count as empty and bring back PREDEFINITO, in the box and in the slot
            ' alike.
            frm.TxtEsempio.Text = "  "
            Assert.Equal(PREDEFINITO, frm.TxtEsempio.Text)
            Assert.Equal(PREDEFINITO, frm.lblEsempio1.Text)
        End Using
    End Sub

    <Theory>
    <InlineData("mnuTuttoMaiuscolo", "ÈCCO UNA PROVA 1")>
    <InlineData("MnuTuttoMinuscolo", "ècco una prova 1")>
    <InlineData("MnuTutteInizialiMaiuscole", "Ècco Una Prova 1")>
    <InlineData("MnuInvertiMaiuscoleMinuscole", "ÈCCO uNA pROVA 1")>
    Public Sub MenuTestoEsempio_CambiaMaiuscoleEMinuscole(voce As String, atteso As String)
        ' Each menu entry rewrites the box and the slot follows; accented letters change case as
        ' well and the digit stays, so inverting "ècco Una Prova 1" gives "ÈCCO uNA pROVA 1".
        Using frm = EsempiDelleRighe(2)
            frm.TxtEsempio.Text = "ècco Una Prova 1"
            ' No menu of the text box's own stands before MnuTestoEsempio on a right click.
            Assert.Null(frm.TxtEsempio.ContextMenu)
            Genera(frm.MnuTestoEsempio, "OnItemClicked", New ToolStripItemClickedEventArgs(frm.MnuTestoEsempio.Items(voce)))
            Assert.Equal(atteso, frm.TxtEsempio.Text)
            Assert.Equal(atteso, frm.lblEsempio1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Stile_CorsivoGrassettoSottolineatoDimensioneEColori()
        Using frm = EsempiDelleRighe(2)
            frm.chkCorsivo.Checked = True
            frm.chkGrassetto.Checked = True
            frm.chkSottolineato.Checked = True
            ' The three style boxes combine into one FontStyle; the size is saved in DimFont as
            ' the Decimal 30D, the type of the up-down control's value.
            frm.nudDimensioneFont.Value = 30
            Assert.Equal(FontStyle.Italic Or FontStyle.Bold Or FontStyle.Underline, frm.lblEsempio1.Font.Style)
            Assert.Equal(30.0F, frm.lblEsempio1.Font.Size)
            Assert.Equal("Dimensione font: 30", frm.ToolTipLblEsempi.GetToolTip(frm.lblEsempio1))
            Assert.Equal(30D, My.Settings.DimFont)

            ' Fitting locks the size box and picks the largest size whose measured height fits
            ' slot 1: the text fits at that size and no longer fits at one point more.
            frm.chkAdatta.Checked = True
            Assert.False(frm.nudDimensioneFont.Enabled)
            Assert.True(My.Settings.AdattaDimensione)
            Assert.True(TextRenderer.MeasureText(frm.TxtEsempio.Text, frm.lblEsempio1.Font).Height < frm.lblEsempio1.Height)
            Assert.True(TextRenderer.MeasureText(frm.TxtEsempio.Text, New Font(frm.lblEsempio1.Font.Name, frm.lblEsempio1.Font.Size + 1, frm.lblEsempio1.Font.Style)).Height >= frm.lblEsempio1.Height)

            ' The Sub sets the dialog's colour before Risposte confirms it with OK.
            Using New Risposte(Sub() frm.ColorDialog1.Color = Color.Red)
                Genera(frm.lblColoreFont, "OnClick", EventArgs.Empty)
            End Using
            ' The first click picks Navy; the second gets Cancel, which must leave Navy in place.
            Using New Risposte(Sub() frm.ColorDialog1.Color = Color.Navy, DialogResult.Cancel)
                Genera(frm.lblColoreSfondo, "OnClick", EventArgs.Empty)
                Genera(frm.lblColoreSfondo, "OnClick", EventArgs.Empty)
            End Using
            ' The swatches show the picked colours as BackColor, and every slot and both saved
            ' settings take them.
            Assert.Equal(Color.Red, frm.lblColoreFont.BackColor)
            Assert.Equal(Color.Navy, frm.lblColoreSfondo.BackColor)
            Assert.All(Esempi(frm), Sub(l) Assert.Equal(Color.Red, l.ForeColor))
            Assert.All(Esempi(frm), Sub(l) Assert.Equal(Color.Navy, l.BackColor))
            Assert.Equal(Color.Red, My.Settings.ColoreFont)
            Assert.Equal(Color.Navy, My.Settings.ColoreSfondo)
        End Using
    End Sub

    <Fact>
    Public Sub Lucchetto_UnEsempioBloccatoNonSiNasconde()
        ' A click on the lock toggles its Tag between "Chiuso" and "Aperto"; closing a locked slot
        ' only shows "Nascondi esempio", and closing all spares it while slot 2 goes.
        Using frm = EsempiDelleRighe(2, 3)
            Genera(frm.PictBloccaEsempio1, "OnClick", EventArgs.Empty)
            Assert.Equal("Chiuso", frm.PictBloccaEsempio1.Tag)
            Using risposte As New Risposte
                frm.cmdChiudiEsempio1.PerformClick()
                Assert.Equal({"Nascondi esempio"}, risposte.Titoli)
            End Using
            frm.cmdChiudiEsempi.PerformClick()
            Assert.True(frm.pnlEsempio1.Visible)
            Assert.False(frm.pnlEsempio2.Visible)

            ' Once unlocked, the same close button hides slot 1.
            Genera(frm.PictBloccaEsempio1, "OnClick", EventArgs.Empty)
            Assert.Equal("Aperto", frm.PictBloccaEsempio1.Tag)
            frm.cmdChiudiEsempio1.PerformClick()
            Assert.False(frm.pnlEsempio1.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ClicSuEsempio_LoSelezionaConUnBordo()
        ' Clicking a sample frames it alone with a single border and makes its font the selected
        ' one, named in the bar.
        Using frm = EsempiDelleRighe(2, 3)
            Genera(frm.lblEsempio2, "OnClick", EventArgs.Empty)
            Assert.Equal(BorderStyle.FixedSingle, frm.lblEsempio2.BorderStyle)
            Assert.Equal(BorderStyle.None, frm.lblEsempio1.BorderStyle)
            Assert.Equal(frm.lblNomeFonteEsempio2.Text, frm.FontSelezionato)
            Assert.Equal(frm.lblNomeFonteEsempio2.Text, frm.lblInfo.Text)
        End Using
    End Sub

End Class
