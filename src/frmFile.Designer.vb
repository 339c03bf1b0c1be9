<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFile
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFile))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cmdDel = New System.Windows.Forms.Button()
        Me.cmdAll = New System.Windows.Forms.Button()
        Me.cdOpen = New System.Windows.Forms.OpenFileDialog()
        Me.cdFolder = New System.Windows.Forms.FolderBrowserDialog()
        Me.tmrBut = New System.Windows.Forms.Timer(Me.components)
        Me.listFiles = New System.Windows.Forms.ListBox()
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.lblNotify = New System.Windows.Forms.Label()
        Me.cmdAva = New System.Windows.Forms.Button()
        Me.cmdInd = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(524, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Lista Files:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(11, 300)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(116, 29)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Aggiungi Files"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(133, 300)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(116, 29)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Aggiungi Cartella"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'cmdDel
        '
        Me.cmdDel.Enabled = False
        Me.cmdDel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDel.Location = New System.Drawing.Point(297, 300)
        Me.cmdDel.Name = "cmdDel"
        Me.cmdDel.Size = New System.Drawing.Size(116, 29)
        Me.cmdDel.TabIndex = 4
        Me.cmdDel.Text = "Elimina File"
        Me.cmdDel.UseVisualStyleBackColor = True
        '
        'cmdAll
        '
        Me.cmdAll.Enabled = False
        Me.cmdAll.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAll.Location = New System.Drawing.Point(420, 300)
        Me.cmdAll.Name = "cmdAll"
        Me.cmdAll.Size = New System.Drawing.Size(116, 29)
        Me.cmdAll.TabIndex = 5
        Me.cmdAll.Text = "Elimina Tutto"
        Me.cmdAll.UseVisualStyleBackColor = True
        '
        'cdOpen
        '
        Me.cdOpen.Multiselect = True
        '
        'tmrBut
        '
        Me.tmrBut.Enabled = True
        '
        'listFiles
        '
        Me.listFiles.BackColor = System.Drawing.Color.White
        Me.listFiles.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.listFiles.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listFiles.FormattingEnabled = True
        Me.listFiles.HorizontalScrollbar = True
        Me.listFiles.Location = New System.Drawing.Point(11, 19)
        Me.listFiles.Name = "listFiles"
        Me.listFiles.ScrollAlwaysVisible = True
        Me.listFiles.Size = New System.Drawing.Size(525, 275)
        Me.listFiles.TabIndex = 6
        '
        'List1
        '
        Me.List1.FormattingEnabled = True
        Me.List1.Location = New System.Drawing.Point(255, 300)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(17, 17)
        Me.List1.TabIndex = 9
        Me.List1.Visible = False
        '
        'lblNotify
        '
        Me.lblNotify.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNotify.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotify.Location = New System.Drawing.Point(133, 349)
        Me.lblNotify.Name = "lblNotify"
        Me.lblNotify.Size = New System.Drawing.Size(280, 14)
        Me.lblNotify.TabIndex = 11
        Me.lblNotify.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdAva
        '
        Me.cmdAva.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAva.Image = My.Resources.Resources.avanti
        Me.cmdAva.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdAva.Location = New System.Drawing.Point(453, 340)
        Me.cmdAva.Name = "cmdAva"
        Me.cmdAva.Size = New System.Drawing.Size(83, 29)
        Me.cmdAva.TabIndex = 8
        Me.cmdAva.Text = "Avanti"
        Me.cmdAva.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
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
        Me.cmdInd.TabIndex = 7
        Me.cmdInd.Text = "Indietro"
        Me.cmdInd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdInd.UseVisualStyleBackColor = True
        '
        'frmFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(549, 376)
        Me.Controls.Add(Me.lblNotify)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.cmdAva)
        Me.Controls.Add(Me.cmdInd)
        Me.Controls.Add(Me.listFiles)
        Me.Controls.Add(Me.cmdAll)
        Me.Controls.Add(Me.cmdDel)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmFile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informazioni Files (0)"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cmdDel As System.Windows.Forms.Button
    Friend WithEvents cmdAll As System.Windows.Forms.Button
    Friend WithEvents cdOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cdFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents tmrBut As System.Windows.Forms.Timer
    Friend WithEvents listFiles As System.Windows.Forms.ListBox
    Friend WithEvents cmdInd As System.Windows.Forms.Button
    Friend WithEvents cmdAva As System.Windows.Forms.Button
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents lblNotify As System.Windows.Forms.Label
End Class
