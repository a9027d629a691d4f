''' <summary>Jobs 10 and 11: favourites and font groups, and the rules of clsFamiglieFont.</summary>
Public Class TestGruppi

    ''' <summary>
    ''' Selects the row and returns the name from the cell's font, since the cell may be showing
    ''' sample text instead.
    ''' </summary>
    Private Function Seleziona(frm As FrmMain, inR As Integer) As String
        frm.GrdFont.CurrentCell = frm.GrdFont.Rows(inR).Cells(0)
        Return frm.GrdFont.Rows(inR).Cells(0).Style.Font.Name
    End Function

    <Fact>
    Public Sub Preferiti_AggiuntiUnaVoltaMostratiERimossi()
        Using frm = ApriFrmMain()
            frm.rbtnTestoEsempio.Checked = True
            ' The first favourite goes in through ToolStripMenuItem1 of MnuFamiglie, the second
            ' through cmdPreferiti alone; Preferiti keeps the names joined by ";" in the order
            ' added.
            Dim primo As String = Seleziona(frm, 2)
            frm.cmdPreferiti.PerformClick()
            Genera(frm.MnuFamiglie, "OnItemClicked", New ToolStripItemClickedEventArgs(frm.ToolStripMenuItem1))
            Assert.Equal(primo, My.Settings.Preferiti)
            Dim secondo As String = Seleziona(frm, 3)
            frm.cmdPreferiti.PerformClick()
            Assert.Equal(primo & ";" & secondo, My.Settings.Preferiti)

            ' The favourites view swaps GrdFont for GrdFamiglia, lists them in saved order drawn
            ' in their fonts, and disables cmdPreferiti.
            frm.rbtnNomeFont.Checked = True
            frm.chkPreferiti.Checked = True
            Assert.True(frm.GrdFamiglia.Visible)
            Assert.False(frm.cmdPreferiti.Enabled)
            Assert.Equal({primo, secondo}, frm.GrdFamiglia.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value))
            Assert.Empty(RigheSenzaTesto(frm.GrdFamiglia))

            ' Delete on a row asks "Rimuovi dai preferiti", and Yes drops that font from grid and
            ' setting alike.
            frm.GrdFamiglia.CurrentCell = frm.GrdFamiglia.Rows(0).Cells(0)
            Using risposte As New Risposte(DialogResult.Yes)
                Premi(frm.GrdFamiglia, Keys.Delete)
                Assert.Equal({"Rimuovi dai preferiti"}, risposte.Titoli)
            End Using
            Assert.Equal(secondo, My.Settings.Preferiti)
            Assert.Equal(1, frm.GrdFamiglia.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub Preferiti_NessunoTornaATutti()
        ' With no favourites saved, asking for them shows "Mostra Preferiti" and falls back to all
        ' fonts.
        Using frm = ApriFrmMain()
            Using risposte As New Risposte
                frm.chkPreferiti.Checked = True
                Assert.Equal({"Mostra Preferiti"}, risposte.Titoli)
            End Using
            Assert.True(frm.chkTutti.Checked)
            Assert.True(frm.GrdFont.Visible)
            Assert.False(frm.GrdFamiglia.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Famiglie_NuovaRiempitaEMostrata()
        Dim primo, secondo As String
        Using frm = ApriFrmMain()
            ' The first answer names the group, title-cased to "Serif Moderni"; the second differs
            ' only in case and is refused by a third window of the same title, answered OK by
            ' default, so one group exists.
            Using risposte As New Risposte("serif moderni", "SERIF moderni")
                frm.cmdNuovaFamiglia.PerformClick()
                frm.cmdNuovaFamiglia.PerformClick()
                Assert.Equal(Enumerable.Repeat("Aggiungi nuova famiglia", 3), risposte.Titoli)
            End Using
            Assert.Equal({"Serif Moderni"}, frm.cmbFamiglie.Items.Cast(Of String))
            ' The group's menu entry follows two fixed items of MnuFamiglie, which are all that
            ' remain once no group is left.
            Assert.Equal("Serif Moderni", frm.MnuFamiglie.Items(2).Text)
            Assert.True(frm.chkFamiglia.Enabled)

            primo = Seleziona(frm, 2)
            ' Picking the group in the menu puts row 2's font in it and names the group on
            ' cmdAggiungiFamiglia, whose mouse-down then adds row 3's font.
            Genera(frm.MnuFamiglie, "OnItemClicked", New ToolStripItemClickedEventArgs(frm.MnuFamiglie.Items(2)))
            Assert.Equal("Aggiungi a Serif Moderni", frm.cmdAggiungiFamiglia.Text)
            secondo = Seleziona(frm, 3)
            Genera(frm.cmdAggiungiFamiglia, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        End Using

        ' A new form without Reload reads the same settings from memory and lists the group's
        ' fonts in the order added.
        Using frm As New FrmMain
            frm.Show()
            frm.chkFamiglia.Checked = True
            frm.cmbFamiglie.SelectedIndex = 0
            Assert.True(frm.GrdFamiglia.Visible)
            Assert.Equal({primo, secondo}, frm.GrdFamiglia.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value))
            Assert.Empty(RigheSenzaTesto(frm.GrdFamiglia))
        End Using
    End Sub

    <Fact>
    Public Sub Famiglie_TolteTutteLeVociLaFamigliaVuotaSiElimina()
        Using frm = ApriFrmMain()
            ' A group "Titoli" is made and given row 2's font, then shown in GrdFamiglia.
            Using New Risposte("Titoli")
                frm.cmdNuovaFamiglia.PerformClick()
            End Using
            Seleziona(frm, 2)
            Genera(frm.MnuFamiglie, "OnItemClicked", New ToolStripItemClickedEventArgs(frm.MnuFamiglie.Items(2)))
            frm.chkFamiglia.Checked = True
            frm.cmbFamiglie.SelectedIndex = 0
            frm.GrdFamiglia.CurrentCell = frm.GrdFamiglia.Rows(0).Cells(0)
            ' Yes removes the only font; choosing the group again, through -1 so the index
            ' changes, finds it empty and asks "Mostra famiglia", and on Yes the group leaves
            ' list, menu and both settings, and the view returns to all fonts.
            Using risposte As New Risposte(DialogResult.Yes, DialogResult.Yes)
                Premi(frm.GrdFamiglia, Keys.Delete)
                Assert.Equal(0, frm.GrdFamiglia.RowCount)
                frm.cmbFamiglie.SelectedIndex = -1
                frm.cmbFamiglie.SelectedIndex = 0
                Assert.Equal({"Rimuovi da famiglia", "Mostra famiglia"}, risposte.Titoli)
            End Using
            Assert.Empty(frm.cmbFamiglie.Items)
            Assert.Equal(2, frm.MnuFamiglie.Items.Count)
            Assert.False(frm.chkFamiglia.Enabled)
            Assert.True(frm.chkTutti.Checked)
            Assert.Empty(My.Settings.Famiglie)
            Assert.Empty(My.Settings.ElencoFontFamiglie)
        End Using
    End Sub

    <Fact>
    Public Sub clsFamiglieFont_RegoleDelleFamiglie()
        ' Reload drops what earlier tests changed in memory; the two lists are then filled in
        ' step, index for index.
        My.Settings.Reload()
        My.Settings.Famiglie.AddRange({"Titoli", "Corpo"})
        My.Settings.ElencoFontFamiglie.AddRange({"Titoli;Arial;Verdana", "Corpo;"})
        Dim famiglie As New clsFamiglieFont(My.Settings.Famiglie)
        Assert.Equal({"Arial", "Verdana"}, famiglie.getElencoFontFamiglia("Titoli"))
        ' "Corpo;" splits into the name and one empty element, which is not counted as a font.
        Assert.Empty(famiglie.getElencoFontFamiglia("Corpo"))

        ' A name already present is refused; a new one goes into both lists, into the font list as
        ' the bare name "Note".
        Assert.False(famiglie.AggiungiNuovaFamiglia("Titoli"))
        Assert.True(famiglie.AggiungiNuovaFamiglia("Note"))
        Assert.Equal({"Titoli", "Corpo", "Note"}, famiglie.getElencoFamiglie())

        ' Arial is already in Titoli, so nothing is written; Courier goes to Corpo as
        ' "Corpo;Courier" and to Note as "Note;Courier".
        famiglie.AggiungiAFamiglia("Arial", "Titoli")
        famiglie.AggiungiAFamiglia("Courier", "Corpo")
        famiglie.AggiungiAFamiglia("Courier", "Note")
        ' Removing Arial rewrites "Titoli;Verdana"; removing Note drops both its string and its
        ' name, leaving the lists in step.
        famiglie.RimuoviDaFamiglia("Arial", "Titoli")
        famiglie.RimuoviFamiglia("Note")
        Assert.Equal({"Titoli", "Corpo"}, famiglie.getElencoFamiglie())
        Assert.Equal({"Titoli;Verdana", "Corpo;Courier"}, My.Settings.ElencoFontFamiglie.Cast(Of String))
    End Sub

End Class
