<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.txtCapacityTB = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCapacityGB = New System.Windows.Forms.TextBox()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.comboxRAIDLevel = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDiskSize = New System.Windows.Forms.TextBox()
        Me.txtNumberofDisks = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RAIDWikipediaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.txtNumberofDisks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtCapacityTB
        '
        Me.txtCapacityTB.AutoSize = True
        Me.txtCapacityTB.Enabled = False
        Me.txtCapacityTB.Location = New System.Drawing.Point(18, 220)
        Me.txtCapacityTB.Name = "txtCapacityTB"
        Me.txtCapacityTB.Size = New System.Drawing.Size(39, 13)
        Me.txtCapacityTB.TabIndex = 22
        Me.txtCapacityTB.Text = "Label5"
        Me.txtCapacityTB.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 191)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 13)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Capacity (GB)"
        '
        'txtCapacityGB
        '
        Me.txtCapacityGB.BackColor = System.Drawing.SystemColors.Window
        Me.txtCapacityGB.Location = New System.Drawing.Point(106, 188)
        Me.txtCapacityGB.Name = "txtCapacityGB"
        Me.txtCapacityGB.ReadOnly = True
        Me.txtCapacityGB.Size = New System.Drawing.Size(100, 20)
        Me.txtCapacityGB.TabIndex = 20
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(106, 139)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(75, 23)
        Me.btnCalculate.TabIndex = 19
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'comboxRAIDLevel
        '
        Me.comboxRAIDLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboxRAIDLevel.FormattingEnabled = True
        Me.comboxRAIDLevel.Items.AddRange(New Object() {"RAID 0", "RAID 1", "RAID 5", "RAID 0+1", "RAID 10", "RAID 50", "RAID 6"})
        Me.comboxRAIDLevel.Location = New System.Drawing.Point(106, 102)
        Me.comboxRAIDLevel.Name = "comboxRAIDLevel"
        Me.comboxRAIDLevel.Size = New System.Drawing.Size(121, 21)
        Me.comboxRAIDLevel.TabIndex = 18
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "RAID Level"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Disk Size (GB)"
        '
        'txtDiskSize
        '
        Me.txtDiskSize.Location = New System.Drawing.Point(106, 72)
        Me.txtDiskSize.Name = "txtDiskSize"
        Me.txtDiskSize.Size = New System.Drawing.Size(100, 20)
        Me.txtDiskSize.TabIndex = 15
        '
        'txtNumberofDisks
        '
        Me.txtNumberofDisks.Location = New System.Drawing.Point(106, 42)
        Me.txtNumberofDisks.Name = "txtNumberofDisks"
        Me.txtNumberofDisks.Size = New System.Drawing.Size(56, 20)
        Me.txtNumberofDisks.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Number of Disks"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(253, 24)
        Me.MenuStrip1.TabIndex = 23
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "&Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.RAIDWikipediaToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'RAIDWikipediaToolStripMenuItem
        '
        Me.RAIDWikipediaToolStripMenuItem.Name = "RAIDWikipediaToolStripMenuItem"
        Me.RAIDWikipediaToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.RAIDWikipediaToolStripMenuItem.Text = "RAID &Wikipedia"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(253, 236)
        Me.Controls.Add(Me.txtCapacityTB)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtCapacityGB)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.comboxRAIDLevel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDiskSize)
        Me.Controls.Add(Me.txtNumberofDisks)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "RAID Calculator"
        CType(Me.txtNumberofDisks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtCapacityTB As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCapacityGB As System.Windows.Forms.TextBox
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents comboxRAIDLevel As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDiskSize As System.Windows.Forms.TextBox
    Friend WithEvents txtNumberofDisks As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RAIDWikipediaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
