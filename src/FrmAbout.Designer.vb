<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAbout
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAbout))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LinkRbugs = New System.Windows.Forms.LinkLabel()
        Me.LblChkVer = New System.Windows.Forms.Label()
        Me.LinkSite = New System.Windows.Forms.LinkLabel()
        Me.CmdChkVer = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LblApp = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 22)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(115, 118)
        Me.PictureBox1.TabIndex = 81
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LinkRbugs)
        Me.GroupBox1.Controls.Add(Me.LblChkVer)
        Me.GroupBox1.Controls.Add(Me.LinkSite)
        Me.GroupBox1.Controls.Add(Me.CmdChkVer)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.LblApp)
        Me.GroupBox1.Location = New System.Drawing.Point(142, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(374, 156)
        Me.GroupBox1.TabIndex = 82
        Me.GroupBox1.TabStop = False
        '
        'LinkRbugs
        '
        Me.LinkRbugs.AutoSize = True
        Me.LinkRbugs.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkRbugs.Location = New System.Drawing.Point(282, 135)
        Me.LinkRbugs.Name = "LinkRbugs"
        Me.LinkRbugs.Size = New System.Drawing.Size(86, 14)
        Me.LinkRbugs.TabIndex = 82
        Me.LinkRbugs.TabStop = True
        Me.LinkRbugs.Text = "+ Report bugs"
        '
        'LblChkVer
        '
        Me.LblChkVer.AutoSize = True
        Me.LblChkVer.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblChkVer.Location = New System.Drawing.Point(6, 105)
        Me.LblChkVer.Name = "LblChkVer"
        Me.LblChkVer.Size = New System.Drawing.Size(12, 16)
        Me.LblChkVer.TabIndex = 74
        Me.LblChkVer.Text = " "
        Me.LblChkVer.Visible = False
        '
        'LinkSite
        '
        Me.LinkSite.AutoSize = True
        Me.LinkSite.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkSite.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkSite.Location = New System.Drawing.Point(282, 103)
        Me.LinkSite.Name = "LinkSite"
        Me.LinkSite.Size = New System.Drawing.Size(69, 18)
        Me.LinkSite.TabIndex = 81
        Me.LinkSite.TabStop = True
        Me.LinkSite.Text = "Website"
        '
        'CmdChkVer
        '
        Me.CmdChkVer.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.CmdChkVer.FlatAppearance.BorderColor = System.Drawing.Color.Teal
        Me.CmdChkVer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdChkVer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdChkVer.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.CmdChkVer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdChkVer.Location = New System.Drawing.Point(6, 124)
        Me.CmdChkVer.Name = "CmdChkVer"
        Me.CmdChkVer.Size = New System.Drawing.Size(169, 25)
        Me.CmdChkVer.TabIndex = 73
        Me.CmdChkVer.Text = "Check latest version"
        Me.CmdChkVer.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(103, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Created by:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(179, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 16)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = " Jalvaza Software"
        '
        'LblApp
        '
        Me.LblApp.AutoSize = True
        Me.LblApp.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblApp.Location = New System.Drawing.Point(152, 18)
        Me.LblApp.Name = "LblApp"
        Me.LblApp.Size = New System.Drawing.Size(118, 21)
        Me.LblApp.TabIndex = 10
        Me.LblApp.Text = "AppsBox 1.0"
        '
        'FrmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(528, 177)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmAbout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About..."
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkRbugs As System.Windows.Forms.LinkLabel
    Friend WithEvents LblChkVer As System.Windows.Forms.Label
    Friend WithEvents LinkSite As System.Windows.Forms.LinkLabel
    Friend WithEvents CmdChkVer As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LblApp As System.Windows.Forms.Label
End Class
