<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRun
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRun))
        Me.txtRun = New System.Windows.Forms.TextBox()
        Me.listRun = New System.Windows.Forms.ListView()
        Me.cmdScegli = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdP = New System.Windows.Forms.Button()
        Me.cmdE = New System.Windows.Forms.Button()
        Me.cmdC = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblNome = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblDrive = New System.Windows.Forms.Label()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.cmdDel = New System.Windows.Forms.Button()
        Me.cdRun = New System.Windows.Forms.OpenFileDialog()
        Me.cmbType = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tmr_cmd = New System.Windows.Forms.Timer(Me.components)
        Me.cmdAva = New System.Windows.Forms.Button()
        Me.cmdInd = New System.Windows.Forms.Button()
        Me.cmbPar = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtRun
        '
        Me.txtRun.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRun.Location = New System.Drawing.Point(11, 25)
        Me.txtRun.Name = "txtRun"
        Me.txtRun.ReadOnly = True
        Me.txtRun.Size = New System.Drawing.Size(241, 21)
        Me.txtRun.TabIndex = 30
        '
        'listRun
        '
        Me.listRun.BackColor = System.Drawing.Color.White
        Me.listRun.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listRun.Location = New System.Drawing.Point(262, 25)
        Me.listRun.Name = "listRun"
        Me.listRun.Size = New System.Drawing.Size(274, 238)
        Me.listRun.TabIndex = 31
        Me.listRun.UseCompatibleStateImageBehavior = False
        Me.listRun.View = System.Windows.Forms.View.Details
        '
        'cmdScegli
        '
        Me.cmdScegli.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdScegli.Location = New System.Drawing.Point(84, 51)
        Me.cmdScegli.Name = "cmdScegli"
        Me.cmdScegli.Size = New System.Drawing.Size(90, 22)
        Me.cmdScegli.TabIndex = 32
        Me.cmdScegli.Text = "Scegli File"
        Me.cmdScegli.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(241, 13)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Seleziona File:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(296, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(240, 13)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "Lista Files:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdP
        '
        Me.cmdP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdP.Location = New System.Drawing.Point(173, 101)
        Me.cmdP.Name = "cmdP"
        Me.cmdP.Size = New System.Drawing.Size(20, 20)
        Me.cmdP.TabIndex = 38
        Me.cmdP.Text = "!"
        Me.cmdP.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.cmdP.UseVisualStyleBackColor = True
        '
        'cmdE
        '
        Me.cmdE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdE.Location = New System.Drawing.Point(118, 101)
        Me.cmdE.Name = "cmdE"
        Me.cmdE.Size = New System.Drawing.Size(20, 20)
        Me.cmdE.TabIndex = 37
        Me.cmdE.Text = "E"
        Me.cmdE.UseVisualStyleBackColor = True
        '
        'cmdC
        '
        Me.cmdC.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdC.Location = New System.Drawing.Point(66, 101)
        Me.cmdC.Name = "cmdC"
        Me.cmdC.Size = New System.Drawing.Size(20, 20)
        Me.cmdC.TabIndex = 36
        Me.cmdC.Text = "C"
        Me.cmdC.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(63, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 13)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Drive Destinazione:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNome
        '
        Me.lblNome.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNome.Location = New System.Drawing.Point(12, 180)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(240, 42)
        Me.lblNome.TabIndex = 42
        Me.lblNome.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(81, 163)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 13)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "Destinazione:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(39, 135)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(213, 21)
        Me.txtName.TabIndex = 40
        '
        'lblDrive
        '
        Me.lblDrive.AutoSize = True
        Me.lblDrive.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDrive.Location = New System.Drawing.Point(6, 138)
        Me.lblDrive.Name = "lblDrive"
        Me.lblDrive.Size = New System.Drawing.Size(27, 13)
        Me.lblDrive.TabIndex = 39
        Me.lblDrive.Text = "C:\"
        Me.lblDrive.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdAdd
        '
        Me.cmdAdd.Enabled = False
        Me.cmdAdd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Location = New System.Drawing.Point(72, 281)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(118, 29)
        Me.cmdAdd.TabIndex = 43
        Me.cmdAdd.Text = "Aggiungi"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'cmdDel
        '
        Me.cmdDel.Enabled = False
        Me.cmdDel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDel.Location = New System.Drawing.Point(351, 281)
        Me.cmdDel.Name = "cmdDel"
        Me.cmdDel.Size = New System.Drawing.Size(118, 29)
        Me.cmdDel.TabIndex = 44
        Me.cmdDel.Text = "Rimuovi"
        Me.cmdDel.UseVisualStyleBackColor = True
        '
        'cmbType
        '
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbType.FormattingEnabled = True
        Me.cmbType.Location = New System.Drawing.Point(11, 237)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(99, 21)
        Me.cmbType.TabIndex = 46
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(21, 222)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 12)
        Me.Label11.TabIndex = 45
        Me.Label11.Text = "Tipo:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmr_cmd
        '
        Me.tmr_cmd.Enabled = True
        '
        'cmdAva
        '
        Me.cmdAva.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAva.Image = My.Resources.Resources.OK20x20
        Me.cmdAva.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdAva.Location = New System.Drawing.Point(453, 340)
        Me.cmdAva.Name = "cmdAva"
        Me.cmdAva.Size = New System.Drawing.Size(83, 29)
        Me.cmdAva.TabIndex = 28
        Me.cmdAva.Text = "Fine"
        Me.cmdAva.UseVisualStyleBackColor = True
        '
        'cmdInd
        '
        Me.cmdInd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInd.Image = My.Resources.Resources.indietro
        Me.cmdInd.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.cmdInd.Location = New System.Drawing.Point(11, 340)
        Me.cmdInd.Name = "cmdInd"
        Me.cmdInd.Size = New System.Drawing.Size(83, 29)
        Me.cmdInd.TabIndex = 27
        Me.cmdInd.Text = "Indietro"
        Me.cmdInd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdInd.UseVisualStyleBackColor = True
        '
        'cmbPar
        '
        Me.cmbPar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPar.FormattingEnabled = True
        Me.cmbPar.Location = New System.Drawing.Point(118, 237)
        Me.cmbPar.Name = "cmbPar"
        Me.cmbPar.Size = New System.Drawing.Size(134, 21)
        Me.cmbPar.TabIndex = 48
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(128, 222)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 12)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "Parametri:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmRun
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(547, 374)
        Me.Controls.Add(Me.cmbPar)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbType)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cmdDel)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.lblNome)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblDrive)
        Me.Controls.Add(Me.cmdP)
        Me.Controls.Add(Me.cmdE)
        Me.Controls.Add(Me.cmdC)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdScegli)
        Me.Controls.Add(Me.listRun)
        Me.Controls.Add(Me.txtRun)
        Me.Controls.Add(Me.cmdAva)
        Me.Controls.Add(Me.cmdInd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmRun"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Avvio File"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdAva As System.Windows.Forms.Button
    Friend WithEvents cmdInd As System.Windows.Forms.Button
    Friend WithEvents txtRun As System.Windows.Forms.TextBox
    Friend WithEvents listRun As System.Windows.Forms.ListView
    Friend WithEvents cmdScegli As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdP As System.Windows.Forms.Button
    Friend WithEvents cmdE As System.Windows.Forms.Button
    Friend WithEvents cmdC As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblDrive As System.Windows.Forms.Label
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cmdDel As System.Windows.Forms.Button
    Friend WithEvents cdRun As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmbType As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tmr_cmd As System.Windows.Forms.Timer
    Friend WithEvents cmbPar As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
