<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNewCat
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNewCat))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Cmd_NewCat = New System.Windows.Forms.Button()
        Me.TxtNewCat = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CmdDownCat = New System.Windows.Forms.Button()
        Me.CmdUpCat = New System.Windows.Forms.Button()
        Me.CmdRemoveCat = New System.Windows.Forms.Button()
        Me.CmdModCat = New System.Windows.Forms.Button()
        Me.List_Cat = New System.Windows.Forms.ListBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Cmd_NewCat)
        Me.GroupBox1.Controls.Add(Me.TxtNewCat)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 22)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(335, 81)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Add category"
        '
        'Cmd_NewCat
        '
        Me.Cmd_NewCat.Image = CType(resources.GetObject("Cmd_NewCat.Image"), System.Drawing.Image)
        Me.Cmd_NewCat.Location = New System.Drawing.Point(245, 15)
        Me.Cmd_NewCat.Name = "Cmd_NewCat"
        Me.Cmd_NewCat.Size = New System.Drawing.Size(59, 43)
        Me.Cmd_NewCat.TabIndex = 22
        Me.Cmd_NewCat.UseVisualStyleBackColor = True
        '
        'TxtNewCat
        '
        Me.TxtNewCat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNewCat.Location = New System.Drawing.Point(19, 27)
        Me.TxtNewCat.Name = "TxtNewCat"
        Me.TxtNewCat.Size = New System.Drawing.Size(207, 22)
        Me.TxtNewCat.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CmdDownCat)
        Me.GroupBox2.Controls.Add(Me.CmdUpCat)
        Me.GroupBox2.Controls.Add(Me.CmdRemoveCat)
        Me.GroupBox2.Controls.Add(Me.CmdModCat)
        Me.GroupBox2.Controls.Add(Me.List_Cat)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 109)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(335, 286)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Edit categories"
        '
        'CmdDownCat
        '
        Me.CmdDownCat.Image = CType(resources.GetObject("CmdDownCat.Image"), System.Drawing.Image)
        Me.CmdDownCat.Location = New System.Drawing.Point(245, 191)
        Me.CmdDownCat.Name = "CmdDownCat"
        Me.CmdDownCat.Size = New System.Drawing.Size(59, 43)
        Me.CmdDownCat.TabIndex = 26
        Me.CmdDownCat.UseVisualStyleBackColor = True
        Me.CmdDownCat.Visible = False
        '
        'CmdUpCat
        '
        Me.CmdUpCat.Image = CType(resources.GetObject("CmdUpCat.Image"), System.Drawing.Image)
        Me.CmdUpCat.Location = New System.Drawing.Point(245, 142)
        Me.CmdUpCat.Name = "CmdUpCat"
        Me.CmdUpCat.Size = New System.Drawing.Size(59, 43)
        Me.CmdUpCat.TabIndex = 25
        Me.CmdUpCat.UseVisualStyleBackColor = True
        Me.CmdUpCat.Visible = False
        '
        'CmdRemoveCat
        '
        Me.CmdRemoveCat.Image = CType(resources.GetObject("CmdRemoveCat.Image"), System.Drawing.Image)
        Me.CmdRemoveCat.Location = New System.Drawing.Point(245, 69)
        Me.CmdRemoveCat.Name = "CmdRemoveCat"
        Me.CmdRemoveCat.Size = New System.Drawing.Size(59, 43)
        Me.CmdRemoveCat.TabIndex = 24
        Me.CmdRemoveCat.UseVisualStyleBackColor = True
        '
        'CmdModCat
        '
        Me.CmdModCat.Image = CType(resources.GetObject("CmdModCat.Image"), System.Drawing.Image)
        Me.CmdModCat.Location = New System.Drawing.Point(245, 20)
        Me.CmdModCat.Name = "CmdModCat"
        Me.CmdModCat.Size = New System.Drawing.Size(59, 43)
        Me.CmdModCat.TabIndex = 23
        Me.CmdModCat.UseVisualStyleBackColor = True
        '
        'List_Cat
        '
        Me.List_Cat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List_Cat.FormattingEnabled = True
        Me.List_Cat.ItemHeight = 14
        Me.List_Cat.Location = New System.Drawing.Point(19, 20)
        Me.List_Cat.Name = "List_Cat"
        Me.List_Cat.Size = New System.Drawing.Size(207, 256)
        Me.List_Cat.TabIndex = 10
        '
        'FrmNewCat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(358, 405)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmNewCat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manage Categories..."
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Cmd_NewCat As System.Windows.Forms.Button
    Friend WithEvents TxtNewCat As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdDownCat As System.Windows.Forms.Button
    Friend WithEvents CmdUpCat As System.Windows.Forms.Button
    Friend WithEvents CmdRemoveCat As System.Windows.Forms.Button
    Friend WithEvents CmdModCat As System.Windows.Forms.Button
    Friend WithEvents List_Cat As System.Windows.Forms.ListBox
End Class
