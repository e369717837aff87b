<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainMenu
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainMenu))
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.chk_drift = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chk_bowsight = New System.Windows.Forms.CheckBox
        Me.chk_shotmusic = New System.Windows.Forms.CheckBox
        Me.chk_successmusic = New System.Windows.Forms.CheckBox
        Me.chk_ambience = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.Color.DimGray
        Me.ListView1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ListView1.Location = New System.Drawing.Point(6, 19)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(190, 262)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.List
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(355, 281)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label2.Location = New System.Drawing.Point(15, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(495, 141)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Description"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(23, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(154, 46)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Select a scene above then click the Shoot Now! button"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(50, 96)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(98, 41)
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'chk_drift
        '
        Me.chk_drift.AutoSize = True
        Me.chk_drift.BackColor = System.Drawing.Color.Transparent
        Me.chk_drift.ForeColor = System.Drawing.Color.Gainsboro
        Me.chk_drift.Location = New System.Drawing.Point(28, 81)
        Me.chk_drift.Name = "chk_drift"
        Me.chk_drift.Size = New System.Drawing.Size(72, 17)
        Me.chk_drift.TabIndex = 9
        Me.chk_drift.Text = "Sight Drift"
        Me.ToolTip1.SetToolTip(Me.chk_drift, "When checked, your sight cursor will drift randomly, more intensely over time")
        Me.chk_drift.UseVisualStyleBackColor = False
        '
        'chk_bowsight
        '
        Me.chk_bowsight.AutoSize = True
        Me.chk_bowsight.BackColor = System.Drawing.Color.Transparent
        Me.chk_bowsight.ForeColor = System.Drawing.Color.Gainsboro
        Me.chk_bowsight.Location = New System.Drawing.Point(28, 104)
        Me.chk_bowsight.Name = "chk_bowsight"
        Me.chk_bowsight.Size = New System.Drawing.Size(107, 17)
        Me.chk_bowsight.TabIndex = 10
        Me.chk_bowsight.Text = "Bow Sight Cursor"
        Me.ToolTip1.SetToolTip(Me.chk_bowsight, "When checked, your sight cursor will drift randomly, more intensely over time")
        Me.chk_bowsight.UseVisualStyleBackColor = False
        '
        'chk_shotmusic
        '
        Me.chk_shotmusic.AutoSize = True
        Me.chk_shotmusic.BackColor = System.Drawing.Color.Transparent
        Me.chk_shotmusic.ForeColor = System.Drawing.Color.Gainsboro
        Me.chk_shotmusic.Location = New System.Drawing.Point(28, 127)
        Me.chk_shotmusic.Name = "chk_shotmusic"
        Me.chk_shotmusic.Size = New System.Drawing.Size(79, 17)
        Me.chk_shotmusic.TabIndex = 11
        Me.chk_shotmusic.Text = "Shot Music"
        Me.ToolTip1.SetToolTip(Me.chk_shotmusic, "When checked, your sight cursor will drift randomly, more intensely over time")
        Me.chk_shotmusic.UseVisualStyleBackColor = False
        '
        'chk_successmusic
        '
        Me.chk_successmusic.AutoSize = True
        Me.chk_successmusic.BackColor = System.Drawing.Color.Transparent
        Me.chk_successmusic.ForeColor = System.Drawing.Color.Gainsboro
        Me.chk_successmusic.Location = New System.Drawing.Point(28, 150)
        Me.chk_successmusic.Name = "chk_successmusic"
        Me.chk_successmusic.Size = New System.Drawing.Size(98, 17)
        Me.chk_successmusic.TabIndex = 12
        Me.chk_successmusic.Text = "Success Music"
        Me.ToolTip1.SetToolTip(Me.chk_successmusic, "When checked, your sight cursor will drift randomly, more intensely over time")
        Me.chk_successmusic.UseVisualStyleBackColor = False
        '
        'chk_ambience
        '
        Me.chk_ambience.AutoSize = True
        Me.chk_ambience.BackColor = System.Drawing.Color.Transparent
        Me.chk_ambience.ForeColor = System.Drawing.Color.Gainsboro
        Me.chk_ambience.Location = New System.Drawing.Point(28, 173)
        Me.chk_ambience.Name = "chk_ambience"
        Me.chk_ambience.Size = New System.Drawing.Size(112, 17)
        Me.chk_ambience.TabIndex = 13
        Me.chk_ambience.Text = "Ambience Sounds"
        Me.ToolTip1.SetToolTip(Me.chk_ambience, "When checked, your sight cursor will drift randomly, more intensely over time")
        Me.chk_ambience.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(12, 299)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(529, 205)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Scene Description"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.chk_ambience)
        Me.GroupBox2.Controls.Add(Me.chk_successmusic)
        Me.GroupBox2.Controls.Add(Me.chk_shotmusic)
        Me.GroupBox2.Controls.Add(Me.chk_bowsight)
        Me.GroupBox2.Controls.Add(Me.chk_drift)
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(379, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(160, 287)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Options"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.PictureBox2)
        Me.GroupBox3.Location = New System.Drawing.Point(550, 299)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(202, 205)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.ListView1)
        Me.GroupBox4.ForeColor = System.Drawing.Color.White
        Me.GroupBox4.Location = New System.Drawing.Point(550, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(202, 287)
        Me.GroupBox4.TabIndex = 13
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Select a Scene"
        '
        'MainMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(762, 519)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bowhunting Shot Simulator"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents chk_drift As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_bowsight As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_ambience As System.Windows.Forms.CheckBox
    Friend WithEvents chk_successmusic As System.Windows.Forms.CheckBox
    Friend WithEvents chk_shotmusic As System.Windows.Forms.CheckBox
End Class
