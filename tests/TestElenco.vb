Imports System.Drawing.Text

''' <summary>Jobs 1 to 5: the list of fonts, its search and view, the selection, the sample slots.</summary>
Public Class TestElenco

    ''' <summary>
    ''' Each installed family is expected as one grid row, in the order InstalledFontCollection
    ''' gives, with its cell drawn in that family at 16 points, and the first family named in
    ''' lblInfo as the selection at start.
    ''' </summary>
    <Fact>
    Public Sub Avvio_ElencaOgniFamigliaNelSuoCarattere()
        Dim famiglie() As FontFamily = (New InstalledFontCollection).Families
        Using frm = ApriFrmMain()
            Assert.Equal(famiglie.Length, frm.GrdFont.RowCount)
            ' FormatNumber with no decimals groups thousands by the current culture, so 1234
            ' families read "1,234 font presenti" under an English culture.
            Assert.Equal(FormatNumber(famiglie.Length, 0) & " font presenti", frm.lblInfo2.Text)
            Assert.Equal(famiglie(0).Name, frm.lblInfo.Text)
            For Each riga As DataGridViewRow In frm.GrdFont.Rows
                Assert.Equal(famiglie(riga.Index).Name, riga.Cells(0).Value)
                Assert.Equal(famiglie(riga.Index).Name, riga.Cells(0).Style.Font.Name)
                Assert.Equal(16.0F, riga.Cells(0).Style.Font.Size)
            Next
            ' A row whose font draws no dark pixel inside its grid lines would look blank, and no
            ' fully visible row may.
            Assert.Empty(RigheSenzaTesto(frm.GrdFont))
        End Using
    End Sub

    <Fact>
    Public Sub Cerca_MostraSoloINomiCheContengonoIlTesto()
        Using frm = ApriFrmMain()
            ' Row 1's own name, lower-cased, is the search, so the expected count is at least 1
            ' and takes in every row whose lower-cased name contains it.
            Dim cercato As String = frm.GrdFont.Rows(1).Cells(0).Value.ToString.ToLower
            Dim attesi As Integer = frm.GrdFont.Rows.Cast(Of DataGridViewRow).Count(Function(r) r.Cells(0).Value.ToString.ToLower.Contains(cercato))
            Dim totale As Integer = frm.GrdFont.RowCount
            frm.TxtCercaFont.Text = cercato
            Premi(frm.TxtCercaFont, Keys.Enter)
            ' Matches are counted among visible rows; while searching, the info line gives found
            ' and total as plain numbers, with no thousands grouping.
            Assert.Equal(attesi, frm.GrdFont.Rows.GetRowCount(DataGridViewElementStates.Visible))
            Assert.Equal(attesi & " font trovati su " & totale & " font presenti", frm.lblInfo2.Text)

            ' Pressing CmdCerca again with a search in force clears it: caption back to "Cerca",
            ' box emptied, every row visible and the normal count line restored.
            frm.CmdCerca.PerformClick()
            Assert.Equal("Cerca", frm.CmdCerca.Text)
            Assert.Equal("", frm.TxtCercaFont.Text)
            Assert.Equal(totale, frm.GrdFont.Rows.GetRowCount(DataGridViewElementStates.Visible))
            Assert.Equal(FormatNumber(totale, 0) & " font presenti", frm.lblInfo2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Cerca_TestoVuotoONessunRisultato()
        Using frm = ApriFrmMain()
            ' Text made only of blanks counts as empty, so the button is disabled and Enter starts
            ' no search.
            frm.TxtCercaFont.Text = "   "
            Assert.False(frm.CmdCerca.Enabled)
            Premi(frm.TxtCercaFont, Keys.Enter)
            Assert.Equal("Cerca", frm.CmdCerca.Text)

            frm.TxtCercaFont.Text = "nessun font ha questo nome"
            ' A search with no match opens a message titled "Cerca font", answered OK by Risposte;
            ' afterwards every row is hidden and the info line is blank.
            Using risposte As New Risposte
                frm.CmdCerca.PerformClick()
                Assert.Equal({"Cerca font"}, risposte.Titoli)
            End Using
            Assert.Equal(0, frm.GrdFont.Rows.GetRowCount(DataGridViewElementStates.Visible))
            Assert.Equal("", frm.lblInfo2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Mostra_NomeOTestoEsempioNelCarattereDellaRiga()
        Using frm = ApriFrmMain()
            ' With the sample-text option every cell shows TxtEsempio's text, still drawn in its
            ' own row's font; back on names, each cell's value equals its font's name.
            frm.TabGriglia.SelectedTab = frm.TabPage2
            frm.rbtnTestoEsempio.Checked = True
            For Each riga As DataGridViewRow In frm.GrdFont.Rows
                Assert.Equal(frm.TxtEsempio.Text, riga.Cells(0).Value)
            Next
            Assert.Empty(RigheSenzaTesto(frm.GrdFont))
            frm.rbtnNomeFont.Checked = True
            For Each riga As DataGridViewRow In frm.GrdFont.Rows
                Assert.Equal(riga.Cells(0).Style.Font.Name, riga.Cells(0).Value)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Selezione_IlNomeVaNellaBarraEAbilitaIComandi()
        Using frm = ApriFrmMain()
            ' Sample text is shown here, so the expected name has to come from the cell's font,
            ' not from its value.
            frm.rbtnTestoEsempio.Checked = True
            frm.GrdFont.CurrentCell = frm.GrdFont.Rows(3).Cells(0)
            Dim nome As String = frm.GrdFont.Rows(3).Cells(0).Style.Font.Name
            Assert.Equal(nome, frm.FontSelezionato)
            Assert.Equal(nome, frm.lblInfo.Text)
            Assert.True(frm.cmdMostraMappaCaratteri.Enabled)
            Assert.True(frm.cmdPreferiti.Enabled)

            ' A click on the content of row 5 moves the selection too, and cmdAggiungiFamiglia
            ' stays disabled here.
            Genera(frm.GrdFont, "OnCellContentClick", New DataGridViewCellEventArgs(0, 5))
            Assert.Equal(frm.GrdFont.Rows(5).Cells(0).Style.Font.Name, frm.FontSelezionato)
            Assert.False(frm.cmdAggiungiFamiglia.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub DoppioClic_RiempieLaPrimaRigaEsempioLibera()
        Using frm = ApriFrmMain()
            ' The first double click puts the row's font in slot 1 with the sample text and saves
            ' its name in FontEsempi; the same font again gets a message titled NOME_APP, and slot
            ' 2 stays hidden.
            Dim nome As String = frm.GrdFont.Rows(2).Cells(0).Value.ToString
            Genera(frm.GrdFont, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 2))
            Assert.True(frm.pnlEsempio1.Visible)
            Assert.False(frm.pnlEsempio2.Visible)
            Assert.Equal(nome, frm.lblNomeFonteEsempio1.Text)
            Assert.Equal(nome, frm.lblEsempio1.Font.Name)
            Assert.Equal(frm.TxtEsempio.Text, frm.lblEsempio1.Text)
            Assert.Equal(nome, My.Settings.FontEsempi)

            Using risposte As New Risposte
                Genera(frm.GrdFont, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 2))
                Assert.Equal({FrmMain.NOME_APP}, risposte.Titoli)
            End Using
            Assert.False(frm.pnlEsempio2.Visible)
            ' The size set here has to come back at the next start.
            frm.nudDimensioneFont.Value = 18
        End Using

        ' The next start, with the default text, shows the slot at the saved size and colours.
        My.Settings.ColoreFont = Color.Red
        My.Settings.ColoreSfondo = Color.Cyan
        ' A new FrmMain without Reload starts from the settings held in memory, so FontEsempi, the
        ' size and the colours set above reach slot 1.
        Using frm As New FrmMain
            frm.Show()
            Assert.True(frm.pnlEsempio1.Visible)
            Assert.Equal(My.Settings.FontEsempi, frm.lblEsempio1.Font.Name)
            Assert.Equal(frm.TxtEsempio.Text, frm.lblEsempio1.Text)
            Assert.Equal(18.0F, frm.lblEsempio1.Font.Size)
            Assert.Equal(Color.Red, frm.lblEsempio1.ForeColor)
            Assert.Equal(Color.Cyan, frm.lblEsempio1.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub DoppioClic_SeiRigheEsempioPiene()
        Using frm = ApriFrmMain()
            ' Rows are grouped by their shown name and only the first row of each group is kept,
            ' so the seven picks are seven distinct fonts and none is refused as already shown.
            Dim righe = frm.GrdFont.Rows.Cast(Of DataGridViewRow).GroupBy(Function(r) r.Cells(0).Value).Select(Function(g) g.First.Index).Take(7).ToList
            For Each inR In righe.Take(6)
                Genera(frm.GrdFont, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, inR))
            Next
            ' Six slots are full, so the seventh font gets a message titled NOME_APP instead of a
            ' slot.
            Using risposte As New Risposte
                Genera(frm.GrdFont, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, righe(6)))
                Assert.Equal({FrmMain.NOME_APP}, risposte.Titoli)
            End Using
            ' FontEsempi keeps the six names joined by ";" in slot order, as in "A;B;C;D;E;F".
            Assert.Equal(String.Join(";", righe.Take(6).Select(Function(inR) frm.GrdFont.Rows(inR).Cells(0).Value)), My.Settings.FontEsempi)
        End Using
    End Sub

End Class
