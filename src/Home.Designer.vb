<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Home
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Home))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Table_Home = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DonationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cmd_NewCat = New System.Windows.Forms.Button()
        Me.CmdRemoveApp = New System.Windows.Forms.Button()
        Me.CmdModApp = New System.Windows.Forms.Button()
        Me.CmdNewApp = New System.Windows.Forms.Button()
        Me.List_Cat = New System.Windows.Forms.ListBox()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.Table_Home, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(48, 48)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ListView1
        '
        Me.ListView1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.LargeImageList = Me.ImageList1
        Me.ListView1.Location = New System.Drawing.Point(12, 100)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(1252, 620)
        Me.ListView1.TabIndex = 6
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'Table_Home
        '
        Me.Table_Home.AllowUserToAddRows = False
        Me.Table_Home.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Table_Home.Location = New System.Drawing.Point(549, 28)
        Me.Table_Home.MultiSelect = False
        Me.Table_Home.Name = "Table_Home"
        Me.Table_Home.ReadOnly = True
        Me.Table_Home.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Table_Home.Size = New System.Drawing.Size(144, 62)
        Me.Table_Home.TabIndex = 10
        Me.Table_Home.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(555, 36)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(59, 37)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Font UP"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(620, 36)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(59, 37)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "Font DOWN"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.DonationsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1264, 25)
        Me.MenuStrip1.TabIndex = 16
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.ToolStripMenuItem1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(34, 21)
        Me.ToolStripMenuItem1.Text = " ? "
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AboutToolStripMenuItem.Text = "About..."
        '
        'DonationsToolStripMenuItem
        '
        Me.DonationsToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DonationsToolStripMenuItem.Image = CType(resources.GetObject("DonationsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DonationsToolStripMenuItem.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.DonationsToolStripMenuItem.Name = "DonationsToolStripMenuItem"
        Me.DonationsToolStripMenuItem.Size = New System.Drawing.Size(78, 21)
        Me.DonationsToolStripMenuItem.Text = "Donate"
        '
        'Cmd_NewCat
        '
        Me.Cmd_NewCat.Image = CType(resources.GetObject("Cmd_NewCat.Image"), System.Drawing.Image)
        Me.Cmd_NewCat.Location = New System.Drawing.Point(12, 40)
        Me.Cmd_NewCat.Name = "Cmd_NewCat"
        Me.Cmd_NewCat.Size = New System.Drawing.Size(59, 43)
        Me.Cmd_NewCat.TabIndex = 21
        Me.Cmd_NewCat.UseVisualStyleBackColor = True
        '
        'CmdRemoveApp
        '
        Me.CmdRemoveApp.Image = CType(resources.GetObject("CmdRemoveApp.Image"), System.Drawing.Image)
        Me.CmdRemoveApp.Location = New System.Drawing.Point(237, 40)
        Me.CmdRemoveApp.Name = "CmdRemoveApp"
        Me.CmdRemoveApp.Size = New System.Drawing.Size(59, 43)
        Me.CmdRemoveApp.TabIndex = 26
        Me.CmdRemoveApp.UseVisualStyleBackColor = True
        '
        'CmdModApp
        '
        Me.CmdModApp.Image = CType(resources.GetObject("CmdModApp.Image"), System.Drawing.Image)
        Me.CmdModApp.Location = New System.Drawing.Point(172, 40)
        Me.CmdModApp.Name = "CmdModApp"
        Me.CmdModApp.Size = New System.Drawing.Size(59, 43)
        Me.CmdModApp.TabIndex = 25
        Me.CmdModApp.UseVisualStyleBackColor = True
        '
        'CmdNewApp
        '
        Me.CmdNewApp.Image = CType(resources.GetObject("CmdNewApp.Image"), System.Drawing.Image)
        Me.CmdNewApp.Location = New System.Drawing.Point(107, 40)
        Me.CmdNewApp.Name = "CmdNewApp"
        Me.CmdNewApp.Size = New System.Drawing.Size(59, 43)
        Me.CmdNewApp.TabIndex = 24
        Me.CmdNewApp.UseVisualStyleBackColor = True
        '
        'List_Cat
        '
        Me.List_Cat.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List_Cat.FormattingEnabled = True
        Me.List_Cat.ItemHeight = 16
        Me.List_Cat.Location = New System.Drawing.Point(387, 28)
        Me.List_Cat.Name = "List_Cat"
        Me.List_Cat.Size = New System.Drawing.Size(144, 68)
        Me.List_Cat.TabIndex = 8
        Me.List_Cat.Visible = False
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(29, 21)
        Me.ToolStripMenuItem2.Text = "|||"
        '
        'Home
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 721)
        Me.Controls.Add(Me.CmdRemoveApp)
        Me.Controls.Add(Me.CmdModApp)
        Me.Controls.Add(Me.CmdNewApp)
        Me.Controls.Add(Me.Cmd_NewCat)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Table_Home)
        Me.Controls.Add(Me.List_Cat)
        Me.Controls.Add(Me.ListView1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Home"
        Me.Text = "AppsBox 1.0"
        CType(Me.Table_Home, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Table_Home As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DonationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cmd_NewCat As System.Windows.Forms.Button
    Friend WithEvents CmdRemoveApp As System.Windows.Forms.Button
    Friend WithEvents CmdModApp As System.Windows.Forms.Button
    Friend WithEvents CmdNewApp As System.Windows.Forms.Button
    Friend WithEvents List_Cat As System.Windows.Forms.ListBox
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem

End Class
