<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata usando Progettazione Windows Form.  
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.StripMenu = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ApriPKGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SalvaPKGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.WizardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.CreaSISToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpzioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ModalitàLetturaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ModalitàModificaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.NdEditionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RdEditionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SitoWebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InformazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.txtPkg = New System.Windows.Forms.TextBox
        Me.lblNotify = New System.Windows.Forms.Label
        Me.cdPKG = New System.Windows.Forms.OpenFileDialog
        Me.listPKG = New System.Windows.Forms.ListView
        Me.svPKG = New System.Windows.Forms.SaveFileDialog
        Me.cdCrea = New System.Windows.Forms.SaveFileDialog
        Me.StripMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'StripMenu
        '
        Me.StripMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.OpzioniToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.StripMenu.Location = New System.Drawing.Point(0, 0)
        Me.StripMenu.Name = "StripMenu"
        Me.StripMenu.Size = New System.Drawing.Size(578, 24)
        Me.StripMenu.TabIndex = 0
        Me.StripMenu.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ApriPKGToolStripMenuItem, Me.SalvaPKGToolStripMenuItem, Me.ToolStripSeparator1, Me.WizardToolStripMenuItem, Me.ToolStripSeparator2, Me.CreaSISToolStripMenuItem, Me.ToolStripSeparator3, Me.EsciToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ApriPKGToolStripMenuItem
        '
        Me.ApriPKGToolStripMenuItem.Image = My.Resources.Resources.pkg16x16
        Me.ApriPKGToolStripMenuItem.Name = "ApriPKGToolStripMenuItem"
        Me.ApriPKGToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.ApriPKGToolStripMenuItem.Text = "Apri PKG"
        '
        'SalvaPKGToolStripMenuItem
        '
        Me.SalvaPKGToolStripMenuItem.Enabled = False
        Me.SalvaPKGToolStripMenuItem.Image = My.Resources.Resources.save16x16
        Me.SalvaPKGToolStripMenuItem.Name = "SalvaPKGToolStripMenuItem"
        Me.SalvaPKGToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.SalvaPKGToolStripMenuItem.Text = "Salva PKG"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(170, 6)
        '
        'WizardToolStripMenuItem
        '
        Me.WizardToolStripMenuItem.Image = My.Resources.Resources.wizard16x16
        Me.WizardToolStripMenuItem.Name = "WizardToolStripMenuItem"
        Me.WizardToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.WizardToolStripMenuItem.Text = "Creazione Guidata"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(170, 6)
        '
        'CreaSISToolStripMenuItem
        '
        Me.CreaSISToolStripMenuItem.Enabled = False
        Me.CreaSISToolStripMenuItem.Image = My.Resources.Resources.crea16x16
        Me.CreaSISToolStripMenuItem.Name = "CreaSISToolStripMenuItem"
        Me.CreaSISToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.CreaSISToolStripMenuItem.Text = "Crea SIS"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(170, 6)
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.Image = My.Resources.Resources.exit16x16
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        Me.EsciToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.EsciToolStripMenuItem.Text = "Esci"
        '
        'OpzioniToolStripMenuItem
        '
        Me.OpzioniToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModalitàLetturaToolStripMenuItem, Me.ModalitàModificaToolStripMenuItem, Me.ToolStripSeparator4, Me.NdEditionToolStripMenuItem, Me.RdEditionToolStripMenuItem})
        Me.OpzioniToolStripMenuItem.Name = "OpzioniToolStripMenuItem"
        Me.OpzioniToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.OpzioniToolStripMenuItem.Text = "Opzioni"
        '
        'ModalitàLetturaToolStripMenuItem
        '
        Me.ModalitàLetturaToolStripMenuItem.Checked = True
        Me.ModalitàLetturaToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ModalitàLetturaToolStripMenuItem.Name = "ModalitàLetturaToolStripMenuItem"
        Me.ModalitàLetturaToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.ModalitàLetturaToolStripMenuItem.Text = "Modalità Lettura"
        '
        'ModalitàModificaToolStripMenuItem
        '
        Me.ModalitàModificaToolStripMenuItem.Name = "ModalitàModificaToolStripMenuItem"
        Me.ModalitàModificaToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.ModalitàModificaToolStripMenuItem.Text = "Modalità Modifica"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(164, 6)
        '
        'NdEditionToolStripMenuItem
        '
        Me.NdEditionToolStripMenuItem.Checked = True
        Me.NdEditionToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NdEditionToolStripMenuItem.Name = "NdEditionToolStripMenuItem"
        Me.NdEditionToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.NdEditionToolStripMenuItem.Text = "2nd Edition"
        '
        'RdEditionToolStripMenuItem
        '
        Me.RdEditionToolStripMenuItem.Name = "RdEditionToolStripMenuItem"
        Me.RdEditionToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.RdEditionToolStripMenuItem.Text = "3rd Edition"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SitoWebToolStripMenuItem, Me.InformazioniToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(24, 20)
        Me.ToolStripMenuItem1.Text = "?"
        '
        'SitoWebToolStripMenuItem
        '
        Me.SitoWebToolStripMenuItem.Image = My.Resources.Resources.sitoweb16x16
        Me.SitoWebToolStripMenuItem.Name = "SitoWebToolStripMenuItem"
        Me.SitoWebToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.SitoWebToolStripMenuItem.Text = "Sito Web"
        '
        'InformazioniToolStripMenuItem
        '
        Me.InformazioniToolStripMenuItem.Image = My.Resources.Resources.informazioni16x16
        Me.InformazioniToolStripMenuItem.Name = "InformazioniToolStripMenuItem"
        Me.InformazioniToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.InformazioniToolStripMenuItem.Text = "Informazioni"
        '
        'txtPkg
        '
        Me.txtPkg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPkg.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtPkg.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPkg.Location = New System.Drawing.Point(12, 27)
        Me.txtPkg.Multiline = True
        Me.txtPkg.Name = "txtPkg"
        Me.txtPkg.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPkg.Size = New System.Drawing.Size(554, 374)
        Me.txtPkg.TabIndex = 1
        Me.txtPkg.Visible = False
        Me.txtPkg.WordWrap = False
        '
        'lblNotify
        '
        Me.lblNotify.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNotify.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotify.Location = New System.Drawing.Point(12, 404)
        Me.lblNotify.Name = "lblNotify"
        Me.lblNotify.Size = New System.Drawing.Size(553, 14)
        Me.lblNotify.TabIndex = 2
        Me.lblNotify.Text = "Easy SIS Creator 3 by RenraRio <http://www.renrario.org>"
        '
        'cdPKG
        '
        Me.cdPKG.Filter = "PKG File|*.pkg"
        '
        'listPKG
        '
        Me.listPKG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.listPKG.BackColor = System.Drawing.Color.White
        Me.listPKG.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listPKG.Location = New System.Drawing.Point(12, 27)
        Me.listPKG.Name = "listPKG"
        Me.listPKG.Size = New System.Drawing.Size(554, 374)
        Me.listPKG.TabIndex = 3
        Me.listPKG.UseCompatibleStateImageBehavior = False
        Me.listPKG.View = System.Windows.Forms.View.Details
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(578, 422)
        Me.Controls.Add(Me.listPKG)
        Me.Controls.Add(Me.lblNotify)
        Me.Controls.Add(Me.txtPkg)
        Me.Controls.Add(Me.StripMenu)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.StripMenu
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Easy SIS Creator 3 [2nd Edition]"
        Me.StripMenu.ResumeLayout(False)
        Me.StripMenu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StripMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents txtPkg As System.Windows.Forms.TextBox
    Friend WithEvents lblNotify As System.Windows.Forms.Label
    Friend WithEvents cdPKG As System.Windows.Forms.OpenFileDialog
    Friend WithEvents listPKG As System.Windows.Forms.ListView
    Friend WithEvents svPKG As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cdCrea As System.Windows.Forms.SaveFileDialog
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApriPKGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalvaPKGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WizardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CreaSISToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EsciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpzioniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModalitàLetturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModalitàModificaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NdEditionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RdEditionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SitoWebToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformazioniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
