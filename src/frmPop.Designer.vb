<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPop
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPop))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPop = New System.Windows.Forms.TextBox()
        Me.cmbType = New System.Windows.Forms.ComboBox()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.listPop = New System.Windows.Forms.ListView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cmdAva = New System.Windows.Forms.Button()
        Me.cmdInd = New System.Windows.Forms.Button()
        Me.tmr_button = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(248, 14)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Testo Pop-Up:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPop
        '
        Me.txtPop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPop.Location = New System.Drawing.Point(11, 26)
        Me.txtPop.Multiline = True
        Me.txtPop.Name = "txtPop"
        Me.txtPop.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPop.Size = New System.Drawing.Size(249, 231)
        Me.txtPop.TabIndex = 2
        '
        'cmbType
        '
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbType.FormattingEnabled = True
        Me.cmbType.Location = New System.Drawing.Point(66, 263)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(123, 21)
        Me.cmbType.TabIndex = 24
        '
        'cmdAdd
        '
        Me.cmdAdd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Location = New System.Drawing.Point(55, 290)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(144, 32)
        Me.cmdAdd.TabIndex = 27
        Me.cmdAdd.Text = "Aggiungi Pop-Up"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'listPop
        '
        Me.listPop.BackColor = System.Drawing.Color.White
        Me.listPop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listPop.Location = New System.Drawing.Point(266, 26)
        Me.listPop.Name = "listPop"
        Me.listPop.Size = New System.Drawing.Size(270, 231)
        Me.listPop.TabIndex = 28
        Me.listPop.UseCompatibleStateImageBehavior = False
        Me.listPop.View = System.Windows.Forms.View.Details
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(266, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(269, 14)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Lista Pop-Up:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(269, 263)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(124, 32)
        Me.Button1.TabIndex = 30
        Me.Button1.Text = "Elimina Pop-Up"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(412, 263)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(124, 32)
        Me.Button2.TabIndex = 31
        Me.Button2.Text = "Elimina Tutto"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'cmdAva
        '
        Me.cmdAva.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAva.Image = My.Resources.Resources.avanti
        Me.cmdAva.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdAva.Location = New System.Drawing.Point(453, 340)
        Me.cmdAva.Name = "cmdAva"
        Me.cmdAva.Size = New System.Drawing.Size(83, 29)
        Me.cmdAva.TabIndex = 26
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
        Me.cmdInd.TabIndex = 25
        Me.cmdInd.Text = "Indietro"
        Me.cmdInd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdInd.UseVisualStyleBackColor = True
        '
        'tmr_button
        '
        Me.tmr_button.Enabled = True
        '
        'frmPop
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(549, 376)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.listPop)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.cmdAva)
        Me.Controls.Add(Me.cmdInd)
        Me.Controls.Add(Me.cmbType)
        Me.Controls.Add(Me.txtPop)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmPop"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pop-Up (0)"
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPop As System.Windows.Forms.TextBox
    Friend WithEvents cmbType As System.Windows.Forms.ComboBox
    Friend WithEvents cmdAva As System.Windows.Forms.Button
    Friend WithEvents cmdInd As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents listPop As System.Windows.Forms.ListView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents tmr_button As System.Windows.Forms.Timer
End Class
