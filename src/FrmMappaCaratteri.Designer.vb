<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmMappaCaratteri
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.CmdCopia = New System.Windows.Forms.Button()
        Me.RtbClipbord = New System.Windows.Forms.RichTextBox()
        Me.LblCarattereSelezionato = New System.Windows.Forms.Label()
        Me.lblOmbra = New System.Windows.Forms.Label()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CmdCopia
        '
        Me.CmdCopia.Enabled = False
        Me.CmdCopia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCopia.Location = New System.Drawing.Point(484, 584)
        Me.CmdCopia.Name = "CmdCopia"
        Me.CmdCopia.Size = New System.Drawing.Size(74, 35)
        Me.CmdCopia.TabIndex = 1
        Me.CmdCopia.Text = "Copia"
        Me.CmdCopia.UseVisualStyleBackColor = True
        '
        'RtbClipbord
        '
        Me.RtbClipbord.BackColor = System.Drawing.Color.White
        Me.RtbClipbord.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RtbClipbord.DetectUrls = False
        Me.RtbClipbord.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RtbClipbord.Location = New System.Drawing.Point(12, 584)
        Me.RtbClipbord.Multiline = False
        Me.RtbClipbord.Name = "RtbClipbord"
        Me.RtbClipbord.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RtbClipbord.Size = New System.Drawing.Size(469, 35)
        Me.RtbClipbord.TabIndex = 2
        Me.RtbClipbord.Text = ""
        Me.RtbClipbord.WordWrap = False
        '
        'LblCarattereSelezionato
        '
        Me.LblCarattereSelezionato.BackColor = System.Drawing.Color.White
        Me.LblCarattereSelezionato.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCarattereSelezionato.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LblCarattereSelezionato.Font = New System.Drawing.Font("Microsoft Sans Serif", 39.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCarattereSelezionato.Location = New System.Drawing.Point(421, 493)
        Me.LblCarattereSelezionato.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCarattereSelezionato.Name = "LblCarattereSelezionato"
        Me.LblCarattereSelezionato.Size = New System.Drawing.Size(70, 70)
        Me.LblCarattereSelezionato.TabIndex = 4
        Me.LblCarattereSelezionato.Text = "A"
        Me.LblCarattereSelezionato.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblCarattereSelezionato.UseMnemonic = False
        Me.LblCarattereSelezionato.Visible = False
        '
        'lblOmbra
        '
        Me.lblOmbra.BackColor = System.Drawing.Color.Gray
        Me.lblOmbra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOmbra.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOmbra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblOmbra.Location = New System.Drawing.Point(427, 499)
        Me.lblOmbra.Name = "lblOmbra"
        Me.lblOmbra.Size = New System.Drawing.Size(70, 70)
        Me.lblOmbra.TabIndex = 5
        Me.lblOmbra.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblOmbra.UseMnemonic = False
        Me.lblOmbra.Visible = False
        '
        'lblInfo
        '
        Me.lblInfo.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblInfo.BackColor = System.Drawing.Color.Yellow
        Me.lblInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(1, 629)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(561, 29)
        Me.lblInfo.TabIndex = 6
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmMappaCaratteri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(564, 659)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.LblCarattereSelezionato)
        Me.Controls.Add(Me.RtbClipbord)
        Me.Controls.Add(Me.CmdCopia)
        Me.Controls.Add(Me.lblOmbra)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "FrmMappaCaratteri"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Mappa Caratteri"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CmdCopia As Button
    Friend WithEvents RtbClipbord As RichTextBox
    Friend WithEvents LblCarattereSelezionato As Label
    Friend WithEvents lblOmbra As Label
    Friend WithEvents lblInfo As Label
End Class
