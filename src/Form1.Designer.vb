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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCacheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GbModules = New System.Windows.Forms.GroupBox()
        Me.BtnIntro = New System.Windows.Forms.Button()
        Me.BtnSketcher = New System.Windows.Forms.Button()
        Me.BtnPartDesign = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.MenuStrip1.SuspendLayout()
        Me.GbModules.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(684, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearCacheToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'ClearCacheToolStripMenuItem
        '
        Me.ClearCacheToolStripMenuItem.Name = "ClearCacheToolStripMenuItem"
        Me.ClearCacheToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.ClearCacheToolStripMenuItem.Text = "Clear Cache"
        '
        'GbModules
        '
        Me.GbModules.BackColor = System.Drawing.Color.Thistle
        Me.GbModules.Controls.Add(Me.BtnIntro)
        Me.GbModules.Controls.Add(Me.BtnSketcher)
        Me.GbModules.Controls.Add(Me.BtnPartDesign)
        Me.GbModules.Location = New System.Drawing.Point(12, 35)
        Me.GbModules.Name = "GbModules"
        Me.GbModules.Size = New System.Drawing.Size(120, 145)
        Me.GbModules.TabIndex = 1
        Me.GbModules.TabStop = False
        Me.GbModules.Text = "Modules"
        '
        'BtnIntro
        '
        Me.BtnIntro.Location = New System.Drawing.Point(10, 25)
        Me.BtnIntro.Name = "BtnIntro"
        Me.BtnIntro.Size = New System.Drawing.Size(100, 30)
        Me.BtnIntro.TabIndex = 0
        Me.BtnIntro.Text = "Intro"
        Me.BtnIntro.UseVisualStyleBackColor = True
        '
        'BtnSketcher
        '
        Me.BtnSketcher.Location = New System.Drawing.Point(10, 65)
        Me.BtnSketcher.Name = "BtnSketcher"
        Me.BtnSketcher.Size = New System.Drawing.Size(100, 30)
        Me.BtnSketcher.TabIndex = 1
        Me.BtnSketcher.Text = "Sketcher"
        Me.BtnSketcher.UseVisualStyleBackColor = True
        '
        'BtnPartDesign
        '
        Me.BtnPartDesign.Location = New System.Drawing.Point(10, 105)
        Me.BtnPartDesign.Name = "BtnPartDesign"
        Me.BtnPartDesign.Size = New System.Drawing.Size(100, 30)
        Me.BtnPartDesign.TabIndex = 2
        Me.BtnPartDesign.Text = "Part Design"
        Me.BtnPartDesign.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.Location = New System.Drawing.Point(145, 40)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(527, 407)
        Me.ListBox1.TabIndex = 2
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Cornsilk
        Me.ClientSize = New System.Drawing.Size(684, 461)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.GbModules)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "RENRAZO CAD Simulator Test Drive"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GbModules.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ToolsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ClearCacheToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GbModules As GroupBox
    Friend WithEvents BtnIntro As Button
    Friend WithEvents BtnSketcher As Button
    Friend WithEvents BtnPartDesign As Button
    Friend WithEvents ListBox1 As ListBox
End Class
