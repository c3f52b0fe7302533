<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucPlayer
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucPlayer))
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer
        Me.cmdMinimize = New System.Windows.Forms.PictureBox
        Me.cmdExit = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmdShowHide = New System.Windows.Forms.PictureBox
        Me.cmdNext = New System.Windows.Forms.PictureBox
        Me.cmdNext1 = New System.Windows.Forms.PictureBox
        Me.cmdBack = New System.Windows.Forms.PictureBox
        Me.cmdShowHide1 = New System.Windows.Forms.PictureBox
        Me.cmdBack1 = New System.Windows.Forms.PictureBox
        Me.cmdFullscreen = New System.Windows.Forms.PictureBox
        Me.cmdFullscreen1 = New System.Windows.Forms.PictureBox
        Me.lblProcess = New System.Windows.Forms.Label
        Me.cmdhelp = New System.Windows.Forms.PictureBox
        Me.UcVolume1 = New ZALBEDOR.ucVolume
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdMinimize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdExit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdShowHide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdNext1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdShowHide1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdBack1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdFullscreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdFullscreen1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdhelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(281, 37)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(10, 10)
        Me.AxWindowsMediaPlayer1.TabIndex = 0
        Me.AxWindowsMediaPlayer1.TabStop = False
        Me.AxWindowsMediaPlayer1.Visible = False
        '
        'cmdMinimize
        '
        Me.cmdMinimize.BackColor = System.Drawing.Color.Transparent
        Me.cmdMinimize.BackgroundImage = CType(resources.GetObject("cmdMinimize.BackgroundImage"), System.Drawing.Image)
        Me.cmdMinimize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdMinimize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdMinimize.Location = New System.Drawing.Point(446, 10)
        Me.cmdMinimize.Name = "cmdMinimize"
        Me.cmdMinimize.Size = New System.Drawing.Size(24, 19)
        Me.cmdMinimize.TabIndex = 8
        Me.cmdMinimize.TabStop = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.Transparent
        Me.cmdExit.BackgroundImage = CType(resources.GetObject("cmdExit.BackgroundImage"), System.Drawing.Image)
        Me.cmdExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdExit.Location = New System.Drawing.Point(476, 9)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(24, 19)
        Me.cmdExit.TabIndex = 7
        Me.cmdExit.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.cmdShowHide)
        Me.Panel1.Controls.Add(Me.cmdNext)
        Me.Panel1.Controls.Add(Me.cmdShowHide1)
        Me.Panel1.Controls.Add(Me.cmdNext1)
        Me.Panel1.Controls.Add(Me.cmdBack)
        Me.Panel1.Controls.Add(Me.cmdBack1)
        Me.Panel1.Controls.Add(Me.cmdFullscreen)
        Me.Panel1.Controls.Add(Me.cmdFullscreen1)
        Me.Panel1.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Panel1.Location = New System.Drawing.Point(11, 407)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(500, 76)
        Me.Panel1.TabIndex = 1
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Location = New System.Drawing.Point(203, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(226, 56)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'cmdShowHide
        '
        Me.cmdShowHide.BackgroundImage = CType(resources.GetObject("cmdShowHide.BackgroundImage"), System.Drawing.Image)
        Me.cmdShowHide.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdShowHide.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdShowHide.Location = New System.Drawing.Point(429, 7)
        Me.cmdShowHide.Name = "cmdShowHide"
        Me.cmdShowHide.Size = New System.Drawing.Size(68, 60)
        Me.cmdShowHide.TabIndex = 6
        Me.cmdShowHide.TabStop = False
        '
        'cmdNext
        '
        Me.cmdNext.BackgroundImage = CType(resources.GetObject("cmdNext.BackgroundImage"), System.Drawing.Image)
        Me.cmdNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdNext.Location = New System.Drawing.Point(49, 15)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(35, 32)
        Me.cmdNext.TabIndex = 3
        Me.cmdNext.TabStop = False
        '
        'cmdNext1
        '
        Me.cmdNext1.BackgroundImage = CType(resources.GetObject("cmdNext1.BackgroundImage"), System.Drawing.Image)
        Me.cmdNext1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdNext1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdNext1.Location = New System.Drawing.Point(49, 15)
        Me.cmdNext1.Name = "cmdNext1"
        Me.cmdNext1.Size = New System.Drawing.Size(35, 32)
        Me.cmdNext1.TabIndex = 9
        Me.cmdNext1.TabStop = False
        '
        'cmdBack
        '
        Me.cmdBack.BackgroundImage = CType(resources.GetObject("cmdBack.BackgroundImage"), System.Drawing.Image)
        Me.cmdBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdBack.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdBack.Location = New System.Drawing.Point(8, 15)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(35, 32)
        Me.cmdBack.TabIndex = 4
        Me.cmdBack.TabStop = False
        '
        'cmdShowHide1
        '
        Me.cmdShowHide1.BackgroundImage = CType(resources.GetObject("cmdShowHide1.BackgroundImage"), System.Drawing.Image)
        Me.cmdShowHide1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdShowHide1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdShowHide1.Location = New System.Drawing.Point(429, 7)
        Me.cmdShowHide1.Name = "cmdShowHide1"
        Me.cmdShowHide1.Size = New System.Drawing.Size(68, 60)
        Me.cmdShowHide1.TabIndex = 7
        Me.cmdShowHide1.TabStop = False
        '
        'cmdBack1
        '
        Me.cmdBack1.BackgroundImage = CType(resources.GetObject("cmdBack1.BackgroundImage"), System.Drawing.Image)
        Me.cmdBack1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdBack1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdBack1.Location = New System.Drawing.Point(8, 15)
        Me.cmdBack1.Name = "cmdBack1"
        Me.cmdBack1.Size = New System.Drawing.Size(35, 32)
        Me.cmdBack1.TabIndex = 10
        Me.cmdBack1.TabStop = False
        '
        'cmdFullscreen
        '
        Me.cmdFullscreen.BackgroundImage = CType(resources.GetObject("cmdFullscreen.BackgroundImage"), System.Drawing.Image)
        Me.cmdFullscreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdFullscreen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdFullscreen.Location = New System.Drawing.Point(90, 15)
        Me.cmdFullscreen.Name = "cmdFullscreen"
        Me.cmdFullscreen.Size = New System.Drawing.Size(43, 33)
        Me.cmdFullscreen.TabIndex = 2
        Me.cmdFullscreen.TabStop = False
        '
        'cmdFullscreen1
        '
        Me.cmdFullscreen1.BackgroundImage = CType(resources.GetObject("cmdFullscreen1.BackgroundImage"), System.Drawing.Image)
        Me.cmdFullscreen1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdFullscreen1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdFullscreen1.Location = New System.Drawing.Point(90, 15)
        Me.cmdFullscreen1.Name = "cmdFullscreen1"
        Me.cmdFullscreen1.Size = New System.Drawing.Size(43, 33)
        Me.cmdFullscreen1.TabIndex = 8
        Me.cmdFullscreen1.TabStop = False
        '
        'lblProcess
        '
        Me.lblProcess.AutoSize = True
        Me.lblProcess.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcess.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblProcess.Location = New System.Drawing.Point(19, 321)
        Me.lblProcess.Name = "lblProcess"
        Me.lblProcess.Size = New System.Drawing.Size(127, 31)
        Me.lblProcess.TabIndex = 0
        Me.lblProcess.Text = "កំពុងតភ្ជាប់…"
        '
        'cmdhelp
        '
        Me.cmdhelp.BackColor = System.Drawing.Color.Transparent
        Me.cmdhelp.BackgroundImage = CType(resources.GetObject("cmdhelp.BackgroundImage"), System.Drawing.Image)
        Me.cmdhelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdhelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdhelp.Location = New System.Drawing.Point(416, 10)
        Me.cmdhelp.Name = "cmdhelp"
        Me.cmdhelp.Size = New System.Drawing.Size(24, 19)
        Me.cmdhelp.TabIndex = 10
        Me.cmdhelp.TabStop = False
        Me.cmdhelp.Tag = ""
        '
        'UcVolume1
        '
        Me.UcVolume1.BackColor = System.Drawing.Color.Transparent
        Me.UcVolume1.Location = New System.Drawing.Point(17, 483)
        Me.UcVolume1.Name = "UcVolume1"
        Me.UcVolume1.Size = New System.Drawing.Size(205, 27)
        Me.UcVolume1.TabIndex = 5
        Me.UcVolume1.TabStop = False
        '
        'ucPlayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.Controls.Add(Me.cmdhelp)
        Me.Controls.Add(Me.lblProcess)
        Me.Controls.Add(Me.cmdMinimize)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.UcVolume1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "ucPlayer"
        Me.Size = New System.Drawing.Size(522, 521)
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdMinimize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdExit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdShowHide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdNext1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdShowHide1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdBack1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdFullscreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdFullscreen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdhelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents UcVolume1 As ZALBEDOR.ucVolume
    Friend WithEvents cmdMinimize As System.Windows.Forms.PictureBox
    Friend WithEvents cmdExit As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdShowHide As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdBack As System.Windows.Forms.PictureBox
    Friend WithEvents cmdNext As System.Windows.Forms.PictureBox
    Friend WithEvents cmdFullscreen As System.Windows.Forms.PictureBox
    Friend WithEvents lblProcess As System.Windows.Forms.Label
    Friend WithEvents cmdShowHide1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdFullscreen1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdNext1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdBack1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdhelp As System.Windows.Forms.PictureBox

End Class
