' Lists the installed fonts in a grid, previews up to six chosen faces in sample slots that share
' one sample text, size, style and colours, and files fonts into favourites and user-defined
' groups. At startup, Shown restores the saved slots and settings, then fills GrdFont through
' CaricaGrigliaFont. Double-clicking a grid row places that face in the first hidden slot, and
' ImpostaEsempi redraws all slots whenever the text, style, size or colours change. The current
' font is whatever text reaches lblInfo: its TextChanged handler feeds the FontSelezionato setter.
' Slots and favourites persist in My.Settings as semicolon-joined strings, and groups go through
' clsFamiglieFont.
Imports System.Collections.Specialized
Imports System.ComponentModel
Imports System.Text
Imports Microsoft.Win32

Public Class FrmMain

    Public Const NOME_APP As String = "Elenco Font"

    Dim md As Boolean
    Dim mp As Point

    ''' <summary>
    ''' Backing field for FontSelezionato, written only through the property so the setter's side
    ''' effects always run.
    ''' </summary>
    Private strFontSelezionato As String
    ''' <summary>
    ''' The three slot arrays are declared with six elements and replaced at Load, and they are
    ''' index-aligned: entry i of each belongs to the same sample slot.
    ''' </summary>
    Private colLblEsempi(5) As Label
    Private ColPnlEsempi(5) As Panel
    Private ColLucchetto(5) As PictureBox
    ''' <summary>
    ''' Group store built from My.Settings.Famiglie at Load and rebuilt after an F2 import, and
    ''' every group operation on this form goes through it.
    ''' </summary>
    Private ElencoFontFamiglie As clsFamiglieFont
    ''' <summary>
    ''' Default sample text, used when no saved text exists and whenever the sample box is left
    ''' blank.
    ''' </summary>
    Private Const STRINGA_CARATTERI As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ1234567890"

    ''' <summary>
    ''' Besides storing the name, the setter enables the character-map button, echoes the name to
    ''' lblInfo and keeps an open map window in step with the selection.
    ''' </summary>
    Public Property FontSelezionato() As String
        Get
            Return strFontSelezionato
        End Get
        Set(v As String)
            strFontSelezionato = v
            Me.cmdMostraMappaCaratteri.Enabled = True
            lblInfo.Text = FontSelezionato
            ' The map is redrawn only while its form is visible, and otherwise it is updated on
            ' request by cmdMostraMappaCaratteri.
            If FrmMappaCaratteri.Visible = True Then
                FrmMappaCaratteri.AggiornaMappa(FontSelezionato)
            End If
        End Set
    End Property
    Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The element order here fixes the slot numbering, and all three arrays must list the
        ' slots in the same order, because ColLucchetto(i) decides whether ColPnlEsempi(i) may be
        ' hidden.
        ColPnlEsempi = {pnlEsempio1, pnlEsempio2, pnlEsempio3, pnlEsempio4, pnlEsempio5, pnlEsempio6}
        colLblEsempi = {lblEsempio1, lblEsempio2, lblEsempio3, lblEsempio4, lblEsempio5, lblEsempio6}
        ColLucchetto = {PictBloccaEsempio1, PictBloccaEsempio2, PictBloccaEsempio3, PictBloccaEsempio4, PictBloccaEsempio5, PictBloccaEsempio6}
        ElencoFontFamiglie = New clsFamiglieFont(My.Settings.Famiglie)
        ' Mono gives every TextBox a menu of its own, which would hide MnuTestoEsempio.
        TxtEsempio.ContextMenu = Nothing
    End Sub

    Private Sub FrmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Dim ElencoFont As New Drawing.Text.InstalledFontCollection
        Dim strTesto As String = ""
        Cursor = Cursors.AppStarting

        'Carica font esempi mostrati all'avvio
        If My.Settings.FontEsempi.Length > 0 Then
            ' Saved face names fill slots in order, so "A;B" shows slots 0 and 1 and leaves the
            ' rest hidden as designed.
            Dim colEsempi() As String = My.Settings.FontEsempi.Split(";")
            For inR As Long = 0 To colEsempi.Length - 1
                ColPnlEsempi(inR).Visible = True
                ' In each slot, the label tagged "NomeFont" shows the face name and the other
                ' label gets the face at 12 pt, and ImpostaEsempi later reads that label's
                ' Font.Name to resize it.
                For Each Ctrl As Control In ColPnlEsempi(inR).Controls
                    If TypeOf Ctrl Is Label Then
                        If Ctrl.Tag = "NomeFont" Then
                            Ctrl.Text = colEsempi(inR)
                        Else
                            Ctrl.Font = New Font(colEsempi(inR), 12, FontStyle.Regular)
                        End If
                    End If
                Next Ctrl
            Next
        End If

        'Importa dimensione ultimo font personalizzato
        With My.Settings
            chkAdatta.Checked = .AdattaDimensione
            ' With auto-size on, the numeric box keeps its designer value, because ImpostaEsempi
            ' computes the size per slot instead.
            If Not .AdattaDimensione Then nudDimensioneFont.Value = .DimFont
            lblColoreFont.BackColor = .ColoreFont
            lblColoreSfondo.BackColor = .ColoreSfondo
            ' An empty saved text falls back to the default character string.
            If .TestoEsempio.Length = 0 Then
                TxtEsempio.Text = STRINGA_CARATTERI
            Else
                TxtEsempio.Text = .TestoEsempio
            End If
        End With
        ' The handlers above run only on a change, so the restored slots get text, size and colours here.
        ImpostaEsempi()

        CaricaElencoFamiglie()

        ' Builds ";a;b;c" from the installed families, and Substring(1) drops the leading
        ' separator so the split yields exactly one name per family.
        For Each car As FontFamily In ElencoFont.Families
            strTesto &= ";" & car.Name
        Next car
        CaricaGrigliaFont(GrdFont, Split(strTesto.Substring(1), ";"))
        Enabled = True
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds the group combo and the group context menu from clsFamiglieFont, so it must be
    ''' called after any group is created or removed.
    ''' </summary>
    Public Sub CaricaElencoFamiglie()
        Dim colElencoFamiglie = ElencoFontFamiglie.getElencoFamiglie()
        cmbFamiglie.Items.Clear()
        ' Removing at index 2 once per item beyond the first two keeps the first two menu entries
        ' (one is the fixed "Preferiti" entry handled in MnuFamiglie_ItemClicked). For example, a
        ' count of 5 gives three removals and leaves 2 items.
        For inK As Integer = 2 To MnuFamiglie.Items.Count - 1
            MnuFamiglie.Items.RemoveAt(2)
        Next
        If colElencoFamiglie.Count > 0 Then
            For inZ As Long = 0 To colElencoFamiglie.Length - 1
                cmbFamiglie.Items.Add(colElencoFamiglie(inZ))
                MnuFamiglie.Items.Add(colElencoFamiglie(inZ))
            Next inZ
        End If
        ' With no groups, group mode is disabled and chkTutti is checked, whose handler switches
        ' back to the full font grid.
        chkFamiglia.Enabled = (colElencoFamiglie.Count > 0)
        If colElencoFamiglie.Count = 0 Then chkTutti.Checked = True
    End Sub

    Private Sub TxtCercaFont_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtCercaFont.KeyDown
        ' Enter starts a search only while CmdCerca is enabled, that is, only when the search box
        ' holds non-blank text.
        If e.KeyCode = Keys.Enter AndAlso CmdCerca.Enabled Then CmdCerca.PerformClick()
    End Sub

    Private Sub grdFamiglia_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdFamiglia.CellContentClick
        ' The name comes from the cell's style font, not its value, because the value may be the
        ' sample text (see AggiornaTestoGriglia).
        lblInfo.Text = GrdFamiglia.Rows(e.RowIndex).Cells(0).Style.Font.Name
    End Sub

    Private Sub GrdFont_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdFont.CellContentClick
        lblInfo.Text = GrdFont.Rows(e.RowIndex).Cells(0).Style.Font.Name
        cmdPreferiti.Enabled = True
        ' Adding to a group is offered only when at least one group exists.
        cmdAggiungiFamiglia.Enabled = (cmbFamiglie.Items.Count > 0)
    End Sub

    Private Sub lblColoreFont_Click(sender As Object, e As EventArgs) Handles lblColoreFont.Click
        ' The swatch label's BackColor is the stored colour, so the dialog opens on the current
        ' value.
        ColorDialog1.Color = lblColoreFont.BackColor

        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            lblColoreFont.BackColor = ColorDialog1.Color
            For inD As Int16 = 0 To colLblEsempi.Count - 1
                colLblEsempi(inD).ForeColor = ColorDialog1.Color
            Next
            ' Saved at once, and FrmMain_Closing writes the same value again on exit.
            My.Settings.ColoreFont = ColorDialog1.Color
        End If
    End Sub

    Private Sub lblColoreSfondo_Click(sender As Object, e As EventArgs) Handles lblColoreSfondo.Click
        ColorDialog1.Color = lblColoreSfondo.BackColor

        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            lblColoreSfondo.BackColor = ColorDialog1.Color
            For inD As Int16 = 0 To colLblEsempi.Count - 1
                colLblEsempi(inD).BackColor = ColorDialog1.Color
            Next
            My.Settings.ColoreSfondo = ColorDialog1.Color
        End If
    End Sub

    Private Sub cmdChiudiEsempio1_Click(sender As Object, e As EventArgs) Handles cmdChiudiEsempio1.Click
        ' A slot can be hidden only when its padlock Tag is exactly "Aperto", so an unset Tag
        ' counts as locked. The saved slot list is rewritten on close, not here.
        If ColLucchetto(0).Tag = "Aperto" Then
            pnlEsempio1.Visible = False
        Else
            MsgBox("L'elemento è bloccato", MsgBoxStyle.Exclamation, "Nascondi esempio")
        End If
    End Sub

    Private Sub cmdChiudiEsempio2_Click(sender As Object, e As EventArgs) Handles cmdChiudiEsempio2.Click
        If ColLucchetto(1).Tag = "Aperto" Then
            pnlEsempio2.Visible = False
        Else
            MsgBox("L'elemento è bloccato", MsgBoxStyle.Exclamation, "Nascondi esempio")
        End If
    End Sub

    Private Sub cmdChiudiEsempio3_Click(sender As Object, e As EventArgs) Handles cmdChiudiEsempio3.Click
        If ColLucchetto(2).Tag = "Aperto" Then
            pnlEsempio3.Visible = False
        Else
            MsgBox("L'elemento è bloccato", MsgBoxStyle.Exclamation, "Nascondi esempio")
        End If
    End Sub

    Private Sub cmdChiudiEsempio4_Click(sender As Object, e As EventArgs) Handles cmdChiudiEsempio4.Click
        If ColLucchetto(3).Tag = "Aperto" Then
            pnlEsempio4.Visible = False
        Else
            MsgBox("L'elemento è bloccato", MsgBoxStyle.Exclamation, "Nascondi esempio")
        End If
    End Sub

    Private Sub cmdChiudiEsempio5_Click(sender As Object, e As EventArgs) Handles cmdChiudiEsempio5.Click
        If ColLucchetto(4).Tag = "Aperto" Then
            pnlEsempio5.Visible = False
        Else
            MsgBox("L'elemento è bloccato", MsgBoxStyle.Exclamation, "Nascondi esempio")
        End If
    End Sub

    Private Sub cmdChiudiEsempio6_Click(sender As Object, e As EventArgs) Handles cmdChiudiEsempio6.Click
        If ColLucchetto(5).Tag = "Aperto" Then
            pnlEsempio6.Visible = False
        Else
            MsgBox("L'elemento è bloccato", MsgBoxStyle.Exclamation, "Nascondi esempio")
        End If
    End Sub

    Private Sub cmdChiudiEsempi_Click(sender As Object, e As EventArgs) Handles cmdChiudiEsempi.Click

        ' Hides every unlocked slot in one pass, and locked slots stay visible without a message.
        For inD As Int16 = 0 To ColPnlEsempi.Count - 1
            If ColLucchetto(inD).Tag = "Aperto" Then ColPnlEsempi(inD).Visible = False
        Next

    End Sub

    Private Sub TxtEsempio_TextChanged(sender As Object, e As EventArgs) Handles TxtEsempio.TextChanged
        ' A blank or whitespace-only text is replaced by the default and fully selected so typing
        ' overwrites it. Setting Text raises this handler again, and that nested call sees
        ' non-blank text.
        If Trim(TxtEsempio.Text) = "" Then
            With TxtEsempio
                .Text = STRINGA_CARATTERI
                .SelectionStart = 0
                .SelectionLength = Len(STRINGA_CARATTERI)
            End With
        End If
        ImpostaEsempi()
        ' Keeps the grid rows in step with the sample text when the grid is in sample-text mode.
        AggiornaTestoGriglia(sender, e)
    End Sub

    ''' <summary>
    ''' Redraws all six sample labels with the current text, style, colours and size, where size is
    ''' either the numeric box value or, with auto-size on, the largest size that fits each label's
    ''' height.
    ''' </summary>
    Sub ImpostaEsempi()
        ' Any runtime error skips just the failing statement, so a font that cannot be built
        ' leaves that label as it was and the loop moves on.
        On Error Resume Next
        Dim inDimFont As Int16
        ' Nothing converts to FontStyle.Regular (0), so the styles below are OR-ed onto a plain
        ' base, and bold plus underline gives Bold Or Underline.
        Dim FontStile As FontStyle = Nothing

        If chkCorsivo.Checked Then FontStile = FontStyle.Italic
        If chkGrassetto.Checked Then FontStile = FontStile Or FontStyle.Bold
        If chkSottolineato.Checked Then FontStile = FontStile Or FontStyle.Underline

        For inD As Int16 = 0 To colLblEsempi.Count - 1
            If chkAdatta.Checked Then
                ' Tries 40 pt down to 5 pt and keeps the first size whose measured height is below
                ' the label's height. For example, if 18 pt measures 29 px on a 30 px label and
                ' larger sizes do not fit, 18 is used. Width is not tested.
                For inDm As Long = 40 To 5 Step -1
                    Dim FontProva As New Font(colLblEsempi(inD).Font.Name, inDm, FontStile)
                    Dim SizeStringa As SizeF = TextRenderer.MeasureText(TxtEsempio.Text, FontProva)
                    ' Each trial font is released straight after measuring, since up to 36 are
                    ' created per slot.
                    FontProva.Dispose()
                    If SizeStringa.Height < colLblEsempi(inD).Height Then
                        ' If no size down to 5 fits, inDimFont keeps the value from the previous
                        ' slot, or 0 on the first slot, because it is declared outside the slot
                        ' loop.
                        inDimFont = inDm
                        Exit For
                    End If
                Next
            Else
                inDimFont = CShort(nudDimensioneFont.Value)
            End If

            With colLblEsempi(inD)
                ' The face name is taken from the label's current font, so only size and style
                ' change while the slot keeps its face.
                .Font = New Font(colLblEsempi(inD).Font.Name, inDimFont, FontStile)
                .BackColor = lblColoreSfondo.BackColor
                .ForeColor = lblColoreFont.BackColor
                .Text = TxtEsempio.Text
                .Refresh()
            End With
            ' The tooltip reports the size chosen for this slot, which differs between slots when
            ' auto-size is on.
            ToolTipLblEsempi.SetToolTip(colLblEsempi(inD), "Dimensione font: " & inDimFont)
        Next
    End Sub

    Private Sub chkCorsivo_CheckedChanged(sender As Object, e As EventArgs) Handles chkCorsivo.CheckedChanged, chkGrassetto.CheckedChanged, chkSottolineato.CheckedChanged
        ImpostaEsempi()
    End Sub

    Private Sub nudDimensioneFont_ValueChanged(sender As Object, e As EventArgs) Handles nudDimensioneFont.ValueChanged
        ' InitializeComponent raises this with the designer's values, before the saved size is read.
        If Created Then My.Settings.DimFont = nudDimensioneFont.Value
        ImpostaEsempi()
    End Sub

    Private Sub chkAdatta_CheckedChanged(sender As Object, e As EventArgs) Handles chkAdatta.CheckedChanged
        ' The numeric box is editable only when the size is not computed automatically.
        nudDimensioneFont.Enabled = Not chkAdatta.Checked
        My.Settings.AdattaDimensione = chkAdatta.Checked
        ImpostaEsempi()
    End Sub

    Private Sub cmdNuovaFamiglia_Click(sender As Object, e As EventArgs) Handles cmdNuovaFamiglia.Click
        ' Input is trimmed and proper-cased, so " mia lista " becomes "Mia Lista" before the
        ' duplicate check.
        Dim nomeFamiglia As String = Trim(InputBox("Inserisci il nome della famiglia:", "Aggiungi nuova famiglia"))
        If nomeFamiglia.Length > 0 Then
            nomeFamiglia = StrConv(nomeFamiglia, VbStrConv.ProperCase)
            ' A False result is reported as a name already in use, and only a True result adds the
            ' name to the combo and the menu without a full reload.
            If ElencoFontFamiglie.AggiungiNuovaFamiglia(nomeFamiglia) Then
                cmbFamiglie.Items.Add(nomeFamiglia)
                MnuFamiglie.Items.Add(nomeFamiglia)
                chkFamiglia.Enabled = True
                If chkFamiglia.Checked Then cmbFamiglie.Enabled = True
            Else
                MsgBox("Una famiglia con questo nome è già presente!", vbInformation + vbOKOnly, "Aggiungi nuova famiglia")
            End If
        End If
    End Sub

    Private Sub chkTutti_CheckedChanged(sender As Object, e As EventArgs) Handles chkTutti.CheckedChanged
        ' Runs on every change of the box and always returns to the full font grid, resetting the
        ' group selection to -1, which cmbFamiglie_SelectedIndexChanged ignores.
        GrdFamiglia.Visible = False
        cmbFamiglie.Enabled = False
        cmbFamiglie.SelectedIndex = -1
        With GrdFont
            .Visible = True
            If .RowCount > 0 Then
                ' The count and first face are shown only when the grid has rows, to avoid
                ' indexing an empty grid.
                lblInfo2.Text = FormatNumber(.RowCount, 0) & " font presenti"
                lblInfo.Text = .Rows(0).Cells(0).Style.Font.Name
                SStrInfo.Refresh()
            End If
        End With
    End Sub

    Private Sub chkPreferiti_CheckedChanged(sender As Object, e As EventArgs) Handles chkPreferiti.CheckedChanged
        If chkPreferiti.Checked Then
            ' An empty Preferiti string splits into one empty element, which is why element 0's
            ' length is the emptiness test.
            Dim ArrPreferiti() As String = My.Settings.Preferiti.Split(";")
            If ArrPreferiti(0).Length > 0 Then
                cmbFamiglie.SelectedIndex = -1
                CaricaGrigliaFont(GrdFamiglia, ArrPreferiti)
            Else
                MsgBox("Ancora nessun font è stato aggiunto ai Preferiti", vbCritical, "Mostra Preferiti")
                ' With no favourites, the view falls back to all fonts.
                chkTutti.Checked = True
            End If
        End If
        ' The add-to-favourites button is disabled while the favourites list itself is shown.
        cmdPreferiti.Enabled = Not chkPreferiti.Checked

    End Sub

    ''' <summary>
    ''' Loads favourites into GrdFamiglia with the group combo disabled, and it does nothing when
    ''' the list is empty.
    ''' </summary>
    Private Sub CaricaPreferiti()
        Dim ArrPreferiti() As String = My.Settings.Preferiti.Split(";")
        cmbFamiglie.Enabled = False
        If ArrPreferiti(0).Length > 0 Then
            CaricaGrigliaFont(GrdFamiglia, ArrPreferiti)
        End If
    End Sub

    ''' <summary>
    ''' Fills the given grid with one row per name, each cell drawn in its own face at 16 pt with
    ''' the name as its value, and shows only that grid. It ends by writing the first row's face to
    ''' lblInfo, which through lblInfo_TextChanged becomes the current selection.
    ''' </summary>
    Public Sub CaricaGrigliaFont(GrdScelta As DataGridView, ByVal ElencoFont() As String)
        Me.Cursor = Cursors.AppStarting
        lblInfo.Text = ""
        lblInfo2.Text = FormatNumber(ElencoFont.Count, 0) & " font presenti"
        GrdFamiglia.Visible = False
        GrdFont.Visible = False
        With PrBarAvanzamento
            .Value = 0
            .Visible = True
        End With

        Dim inC As Long

        With GrdScelta
            .Visible = True
            .Columns.Item(0).Width = 450
            .Rows.Clear()
            ' All rows are created in one call and then filled by index, so the row count equals
            ' the number of names, duplicates included.
            .Rows.Add(ElencoFont.Count)
            PrBarAvanzamento.Maximum = ElencoFont.Count
            Me.Refresh()
            For Each stNomeFont As String In ElencoFont
                PrBarAvanzamento.PerformStep()
                .Rows.Item(inC).Cells(0).Value = stNomeFont
                .Rows.Item(inC).Cells(0).Style.Font = New Font(stNomeFont, 16, FontStyle.Regular)
                ' Mono's grid does not grow rows for DisplayedCells and draws no text that is not
                ' at least 5 px lower than its row, so the row is sized to the face here.
                .Rows.Item(inC).Height = TextRenderer.MeasureText(stNomeFont, .Rows.Item(inC).Cells(0).Style.Font).Height + 5
                ' The counter is read before it is incremented, so the first row shows "(0/N)".
                lblInfo.Text = "Caricamento nomi font in corso...(" & inC & "/" & PrBarAvanzamento.Maximum & ")"
                SStrInfo.Refresh()
                inC += 1L

                ' The grid is repainted every 30 rows to show progress without a repaint per row.
                If inC Mod 30 = 0 Then .Refresh()
            Next stNomeFont

            PrBarAvanzamento.Visible = False
            lblInfo.Text = .Rows(0).Cells(0).Style.Font.Name
            SStrInfo.Refresh()
        End With

        Me.Cursor = Cursors.Default

    End Sub

    ' Mono raises no CellContentDoubleClick for a text cell, so the double-click on the cell is taken.
    Private Sub GrdFont_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdFont.CellDoubleClick

        ' inP first means "not already shown" and is then reused to mean "a free slot was found".
        Dim inP As Boolean = True
        For Each EsempioImpostato As Label In colLblEsempi
            ' Only a shown slot counts: a hidden label keeps the face it last had.
            If EsempioImpostato.Parent.Visible AndAlso EsempioImpostato.Font.Name = sender.rows(e.RowIndex).cells(0).style.font.name Then
                inP = False
                MsgBox("Font già aggiunto", MsgBoxStyle.Exclamation, NOME_APP)
                Exit For
            End If
        Next EsempioImpostato

        If inP Then
            inP = False
            ' The first hidden panel in array order receives the face, so freed slots are reused
            ' before later ones.
            For Each Elemento As Panel In ColPnlEsempi
                If Elemento.Visible = False Then
                    For Each Ctrl As Control In Elemento.Controls
                        If TypeOf Ctrl Is Label Then
                            If Ctrl.Tag = "NomeFont" Then
                                Ctrl.Text = sender.rows(e.RowIndex).cells(0).style.font.name
                            Else
                                Ctrl.Font = New Font(sender.rows(e.RowIndex).cells(0).style.font.name.ToString, 12, FontStyle.Regular)
                            End If
                        End If
                    Next Ctrl
                    ' ImpostaEsempi applies the current text, size, style and colours to the new
                    ' slot before it is shown.
                    ImpostaEsempi()
                    Elemento.Visible = True
                    inP = True
                    Exit For
                End If
            Next
            If inP Then
                'Riscrive elenco font impostati all'avvio
                My.Settings.FontEsempi = ""
                For Each Elemento As Panel In ColPnlEsempi
                    If Elemento.Visible Then
                        For Each Ctrl As Control In Elemento.Controls
                            If TypeOf Ctrl Is Label Then
                                If Ctrl.Tag = "NomeFont" Then
                                    My.Settings.FontEsempi &= ";" & Ctrl.Text
                                End If
                            End If
                        Next Ctrl
                    End If
                Next
                My.Settings.FontEsempi = Mid(My.Settings.FontEsempi, 2)
            Else
                MsgBox("Nessuna riga esempio libera", MsgBoxStyle.Exclamation, NOME_APP)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only the clicked label gets a border, and its face name goes to lblInfo and so becomes the
    ''' current selection.
    ''' </summary>
    Public Sub LblEsempiClick(sender As Object, e As EventArgs) Handles lblEsempio6.Click, lblEsempio5.Click, lblEsempio4.Click, lblEsempio3.Click, lblEsempio2.Click, lblEsempio1.Click
        For Each Esempio As Label In colLblEsempi
            Esempio.BorderStyle = BorderStyle.None
        Next
        sender.borderstyle = BorderStyle.FixedSingle

        lblInfo.Text = sender.font.name
    End Sub

    Private Sub MnuTestoEsempio_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MnuTestoEsempio.ItemClicked
        ' Each case rewrites TxtEsempio.Text, which raises TextChanged and redraws the slots and
        ' grid.
        Select Case e.ClickedItem.Name
            Case "mnuTuttoMaiuscolo"
                TxtEsempio.Text = TxtEsempio.Text.ToUpper
            Case "MnuInvertiMaiuscoleMinuscole"
                Dim strBuilder As New StringBuilder
                ' Swaps case one character at a time and leaves non-letters as they are, so "Ab1"
                ' becomes "aB1".
                For Each car As Char In TxtEsempio.Text
                    If Char.IsLower(car) Then
                        strBuilder.Append(Char.ToUpper(car))
                    ElseIf Char.IsUpper(car) Then
                        strBuilder.Append(Char.ToLower(car))
                    Else
                        strBuilder.Append(car)
                    End If
                Next
                TxtEsempio.Text = strBuilder.ToString
            Case "MnuTuttoMinuscolo"
                TxtEsempio.Text = TxtEsempio.Text.ToLower
            Case "MnuTutteInizialiMaiuscole"
                TxtEsempio.Text = StrConv(TxtEsempio.Text, VbStrConv.ProperCase)
        End Select
        ' Copies the converted text straight into every sample label, including hidden ones.
        For Each EsempioImpostato As Label In colLblEsempi
            EsempioImpostato.Text = TxtEsempio.Text
        Next EsempioImpostato
    End Sub

    Private Sub cmdMostraMappaCaratteri_Click(sender As Object, e As EventArgs) Handles cmdMostraMappaCaratteri.Click
        FrmMappaCaratteri.AggiornaMappa(FontSelezionato)
    End Sub

    Private Sub cmdPreferiti_Click(sender As Object, e As EventArgs) Handles cmdPreferiti.Click
        AggiungiAPreferiti()
    End Sub

    ''' <summary>
    ''' Adds the first selected cell's face of whichever grid is visible to the favourites string.
    ''' An empty string is set directly so it never starts with ";", and a name already present
    ''' (exact, case-sensitive match) is not added again.
    ''' </summary>
    Sub AggiungiAPreferiti()
        Dim ArrPreferiti() As String = My.Settings.Preferiti.Split(";")
        Dim strSelezione As String
        If GrdFamiglia.Visible Then
            strSelezione = GrdFamiglia.SelectedCells(0).Style.Font.Name
        Else
            strSelezione = GrdFont.SelectedCells(0).Style.Font.Name
        End If
        If ArrPreferiti(0).Length = 0 Then
            My.Settings.Preferiti = strSelezione
        Else
            If ArrPreferiti.Contains(strSelezione) = False Then
                My.Settings.Preferiti &= ";" & strSelezione
            End If
        End If
    End Sub

    Private Sub chkFamiglia_CheckedChanged(sender As Object, e As EventArgs) Handles chkFamiglia.CheckedChanged
        ' Acts only when the box becomes checked, enabling the combo when groups exist and
        ' disabling the add-to-group button until a font is picked.
        If chkFamiglia.Checked Then
            cmbFamiglie.Enabled = (cmbFamiglie.Items.Count > 0)
            cmdAggiungiFamiglia.Enabled = False
        End If
    End Sub

    Private Sub grdFamiglia_KeyDown(sender As Object, e As KeyEventArgs) Handles GrdFamiglia.KeyDown

        ' The selected face is read on every key, before the Delete test.
        Dim strSelezione As String = GrdFamiglia.SelectedCells(0).Style.Font.Name
        If e.KeyCode = Keys.Delete Then
            ' In group mode, Delete removes the font from the group named in the combo and drops
            ' the row, and otherwise it removes the first matching favourite and reloads the
            ' favourites grid.
            If chkFamiglia.Checked Then
                If MsgBox("Rimuovere il font dalla famiglia " & cmbFamiglie.Text & " ?", vbQuestion + vbYesNo, "Rimuovi da famiglia") = vbYes Then
                    ElencoFontFamiglie.RimuoviDaFamiglia(strSelezione, cmbFamiglie.Text)
                    GrdFamiglia.Rows.RemoveAt(GrdFamiglia.CurrentRow.Index)
                End If
            Else
                If MsgBox("Rimuovere il font dai preferiti?", vbQuestion + vbYesNo, "Rimuovi dai preferiti") = vbYes Then
                    Dim lstPreferiti As List(Of String) = My.Settings.Preferiti.Split(";").ToList
                    lstPreferiti.Remove(strSelezione)
                    My.Settings.Preferiti = String.Join(";", lstPreferiti)
                    CaricaGrigliaFont(GrdFamiglia, My.Settings.Preferiti.Split(";"))
                End If
            End If
        End If
    End Sub

    Private Sub cmbFamiglie_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFamiglie.SelectedIndexChanged
        ' SelectedIndex -1 is set when switching to all fonts or favourites, so that case is
        ' skipped.
        If cmbFamiglie.SelectedIndex >= 0 Then
            Dim strElencoFamiglia() As String = ElencoFontFamiglie.getElencoFontFamiglia(cmbFamiglie.Text)
            ' An empty group is offered for deletion, and after deletion the combo and menu are
            ' rebuilt from the store.
            If strElencoFamiglia.Count = 0 Then
                If MsgBox("La famiglia " & cmbFamiglie.Text & " è vuota" & vbCrLf & vbCrLf & "Eliminarla?", vbQuestion + vbYesNo, "Mostra famiglia") = vbYes Then
                    ElencoFontFamiglie.RimuoviFamiglia(cmbFamiglie.Text)
                    CaricaElencoFamiglie()
                End If
            Else
                CaricaGrigliaFont(GrdFamiglia, strElencoFamiglia)
            End If
            cmdAggiungiFamiglia.Enabled = False
        End If
    End Sub

    Private Sub MnuFamiglie_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MnuFamiglie.ItemClicked
        ' Every item except "Preferiti" is taken as a group name. The font is added at once, and
        ' the group is remembered in the button's Tag so later left-clicks add to the same group.
        If e.ClickedItem.Text <> "Preferiti" Then
            ElencoFontFamiglie.AggiungiAFamiglia(FontSelezionato, e.ClickedItem.ToString)
            With cmdAggiungiFamiglia
                .Tag = e.ClickedItem.ToString
                .Text = "Aggiungi a " & .Tag
                .Enabled = (FontSelezionato <> "")
            End With
        Else
            AggiungiAPreferiti()
        End If
    End Sub

    Private Sub GrdFont_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles GrdFont.RowEnter
        ' A row whose style has no font yields Nothing through ?. instead of throwing.
        FontSelezionato = GrdFont.Rows(e.RowIndex).Cells.Item(0).Style.Font?.Name
        cmdPreferiti.Enabled = True
    End Sub

    Private Sub cmdAggiungiFamiglia_MouseDown(sender As Object, e As MouseEventArgs) Handles cmdAggiungiFamiglia.MouseDown
        If e.Button = MouseButtons.Right Then
            ' A right-click opens the group menu at the pointer, and a left-click adds to the
            ' group remembered in Tag.
            MnuFamiglie.Show(Control.MousePosition)
        Else
            ' An unset Tag compares equal to "" in VB, so the first left-click before any group is
            ' chosen shows the prompt.
            If cmdAggiungiFamiglia.Tag = "" Then
                MsgBox("Selezionare una famiglia di destinazione." & vbCrLf & "Fai click con il tasto destro per il menu e scegli la famiglia.", vbInformation, "Aggiungi a famiglia")
            Else
                ElencoFontFamiglie.AggiungiAFamiglia(FontSelezionato, cmdAggiungiFamiglia.Tag)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rewrites every row of the visible grid to show either its own face name, taken from the cell
    ''' style, or the sample text. The style font keeps each row drawn in its face. Both radio
    ''' buttons are wired, so one switch runs this twice.
    ''' </summary>
    Private Sub AggiornaTestoGriglia(sender As Object, e As EventArgs) Handles rbtnTestoEsempio.CheckedChanged, rbtnNomeFont.CheckedChanged
        Dim Griglia As DataGridView
        If GrdFamiglia.Visible Then Griglia = GrdFamiglia Else Griglia = GrdFont
        With Griglia
            For inC As Long = 0 To .RowCount - 1
                If rbtnNomeFont.Checked Then
                    .Rows.Item(inC).Cells(0).Value = .Rows.Item(inC).Cells(0).Style.Font.Name
                Else
                    .Rows.Item(inC).Cells(0).Value = TxtEsempio.Text
                End If
            Next inC
        End With
    End Sub

    ''' <summary>
    ''' The button caption doubles as the mode. "Cerca" hides rows whose face name lacks the search
    ''' text, compared case-insensitively, and the other caption shows all rows again. Only GrdFont
    ''' is searched.
    ''' </summary>
    Private Sub CmdCerca_Click(sender As Object, e As EventArgs) Handles CmdCerca.Click
        Me.Cursor = Cursors.WaitCursor
        Dim inR As Long
        Dim inTot As Long
        With GrdFont
            inTot = .RowCount
            If CmdCerca.Text = "Cerca" Then
                For inR = 0 To .RowCount - 1
                    If InStr(.Rows.Item(inR).Cells(0).Style.Font.Name, TxtCercaFont.Text, CompareMethod.Text) = 0 Then
                        .Rows.Item(inR).Visible = False
                        inTot -= 1
                    End If
                Next inR
                If inTot = 0 Then
                    lblInfo2.Text = ""
                    MsgBox("Nessun font trovato!", MsgBoxStyle.Exclamation, "Cerca font")
                Else
                    ' For example, 12 matches among 200 rows reads "12 font trovati su 200 font
                    ' presenti".
                    lblInfo2.Text = inTot & " font trovati su " & .RowCount & " font presenti"
                End If
                CmdCerca.Text = "Mostra Tutti"
            Else
                CmdCerca.Text = "Cerca"
                TxtCercaFont.Text = ""
                For inR = 0 To .RowCount - 1
                    .Rows.Item(inR).Visible = True
                Next
                lblInfo2.Text = FormatNumber(.RowCount, 0) & " font presenti"
            End If
        End With
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub TxtCercaFont_TextChanged(sender As Object, e As EventArgs) Handles TxtCercaFont.TextChanged
        ' Searching is possible only with non-blank text, which also gates the Enter key in
        ' TxtCercaFont_KeyDown.
        CmdCerca.Enabled = (TxtCercaFont.Text.Trim.Length > 0)
    End Sub

    Private Sub PictBloccaEsempio1_Click(sender As Object, e As EventArgs) Handles PictBloccaEsempio1.Click
        With PictBloccaEsempio1
            ' Only "Chiuso" switches to "Aperto", and any other Tag, an unset one included,
            ' becomes "Chiuso". The close handlers treat only "Aperto" as unlocked.
            If .Tag = "Chiuso" Then
                .Tag = "Aperto"
                .Image = My.Resources.Lucchetto_Aperto
            Else
                .Tag = "Chiuso"
                .Image = My.Resources.Lucchetto_Chiuso
            End If
        End With
    End Sub

    Private Sub PictBloccaEsempio2_Click(sender As Object, e As EventArgs) Handles PictBloccaEsempio2.Click
        With PictBloccaEsempio2
            If .Tag = "Chiuso" Then
                .Tag = "Aperto"
                .Image = My.Resources.Lucchetto_Aperto
            Else
                .Tag = "Chiuso"
                .Image = My.Resources.Lucchetto_Chiuso
            End If
        End With
    End Sub

    Private Sub PictBloccaEsempio3_Click(sender As Object, e As EventArgs) Handles PictBloccaEsempio3.Click
        With PictBloccaEsempio3
            If .Tag = "Chiuso" Then
                .Tag = "Aperto"
                .Image = My.Resources.Lucchetto_Aperto
            Else
                .Tag = "Chiuso"
                .Image = My.Resources.Lucchetto_Chiuso
            End If
        End With
    End Sub

    Private Sub PictBloccaEsempio4_Click(sender As Object, e As EventArgs) Handles PictBloccaEsempio4.Click
        With PictBloccaEsempio4
            If .Tag = "Chiuso" Then
                .Tag = "Aperto"
                .Image = My.Resources.Lucchetto_Aperto
            Else
                .Tag = "Chiuso"
                .Image = My.Resources.Lucchetto_Chiuso
            End If
        End With
    End Sub

    Private Sub PictBloccaEsempio5_Click(sender As Object, e As EventArgs) Handles PictBloccaEsempio5.Click
        With PictBloccaEsempio5
            If .Tag = "Chiuso" Then
                .Tag = "Aperto"
                .Image = My.Resources.Lucchetto_Aperto
            Else
                .Tag = "Chiuso"
                .Image = My.Resources.Lucchetto_Chiuso
            End If
        End With
    End Sub

    Private Sub PictBloccaEsempio6_Click(sender As Object, e As EventArgs) Handles PictBloccaEsempio6.Click
        With PictBloccaEsempio6
            If .Tag = "Chiuso" Then
                .Tag = "Aperto"
                .Image = My.Resources.Lucchetto_Aperto
            Else
                .Tag = "Chiuso"
                .Image = My.Resources.Lucchetto_Chiuso
            End If
        End With
    End Sub

    ''' <summary>
    ''' Every text written to lblInfo, progress messages included, passes through the
    ''' FontSelezionato setter.
    ''' </summary>
    Private Sub lblInfo_TextChanged(sender As Object, e As EventArgs) Handles lblInfo.TextChanged
        FontSelezionato = lblInfo.Text
    End Sub

    ''' <summary>
    ''' Closing needs a Yes. It then saves the visible slots' faces from the labels' Font.Name,
    ''' joined by ";", with "" when no slot is visible, plus both colours and the sample text. No
    ''' cancels the close.
    ''' </summary>
    Private Sub FrmMain_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        If MsgBox("Chiudere l'applicazione?", MsgBoxStyle.Question + vbYesNo, NOME_APP) = vbYes Then
            Dim strFontEsempiImpostati As String
            For inD As Integer = 0 To ColPnlEsempi.Count - 1
                If ColPnlEsempi(inD).Visible Then strFontEsempiImpostati &= ";" & colLblEsempi(inD).Font.Name
            Next

            With My.Settings
                If strFontEsempiImpostati IsNot Nothing Then
                    .FontEsempi = strFontEsempiImpostati.Remove(0, 1)
                Else
                    .FontEsempi = ""
                End If
                .ColoreSfondo = lblColoreSfondo.BackColor
                .ColoreFont = lblColoreFont.BackColor
                .TestoEsempio = TxtEsempio.Text
            End With
        Else
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' F2 replaces the settings with values read from per-user registry keys, then closes the form
    ''' so they apply at the next start.
    ''' </summary>
    Private Sub FrmMain_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            If MsgBox("Importare le impostazioni?", vbQuestion + vbYesNo, "Importa Impostazioni") = vbYes Then

                Dim ArrFamiglie() As String
                Dim sColl As New StringCollection

                'Legge il registro
                Dim kFont As RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\VB and VBA Program Settings\Elenco Font\Font") 'Hkey_current_user

                If kFont IsNot Nothing Then 'Se la chiave esiste, legge le impostazioni del registro
                    ' Settings are reset before the groups are added, so the imported names
                    ' replace the current ones instead of being appended.
                    My.Settings.Reset()

                    ArrFamiglie = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB and VBA Program Settings\Elenco Font\Font", "Famiglie", "").ToString.Split(";")
                    My.Settings.Famiglie.AddRange(ArrFamiglie)
                    ElencoFontFamiglie = New clsFamiglieFont(My.Settings.Famiglie)
                    kFont.Close()

                    Dim kFamiglie As RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\VB and VBA Program Settings\Elenco Font\Famiglie") 'Hkey_current_user
                    ' Without a Famiglie key the groups are imported with no fonts.
                    Dim ElencoFontFamiglia() As String = If(kFamiglie?.GetValueNames(), New String() {})

                    ' Each value name under the Famiglie key is a group, and its data holds the
                    ' group's fonts. For example, a value "X" with data "a;b" is stored as
                    ' "X;a;b".
                    For Each ValoreFamiglia As String In ElencoFontFamiglia
                        Dim strValore As String = ValoreFamiglia
                        ArrFamiglie = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB and VBA Program Settings\Elenco Font\Famiglie", ValoreFamiglia, "").ToString.Split(";")
                        For inR As Integer = 0 To ArrFamiglie.Count - 1
                            strValore &= ";" & ArrFamiglie(inR)
                        Next
                        sColl.Add(strValore)
                    Next
                    My.Settings.ElencoFontFamiglie = sColl
                    kFamiglie?.Close()

                    My.Settings.Save()
                    MsgBox("Le impostazioni sono state caricate correttamente" & vbCrLf & "L'applicazione verrà chiusa, al successivo riavvio verranno applicate", vbInformation, "Importa Impostazioni")
                    ' Close raises FrmMain_Closing, which asks for confirmation again and writes
                    ' the slots, colours and text on Yes.
                    Me.Close()
                Else
                    MsgBox("Nessuna impostazione trovata", vbInformation, "Importa Impostazioni")
                End If
            End If
        End If

    End Sub

    Private Sub TxtEsempio_MouseClick(sender As Object, e As MouseEventArgs) Handles TxtEsempio.MouseClick
        ' A click selects the whole sample text so it can be replaced in one go.
        TxtEsempio.SelectAll()
    End Sub

End Class
