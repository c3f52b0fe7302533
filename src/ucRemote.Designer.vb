<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucRemote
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucRemote))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblRemote = New System.Windows.Forms.PictureBox()
        Me.lblChannel = New System.Windows.Forms.PictureBox()
        Me.lblFav = New System.Windows.Forms.PictureBox()
        Me.cmd1 = New System.Windows.Forms.PictureBox()
        Me.cmd2 = New System.Windows.Forms.PictureBox()
        Me.cmd3 = New System.Windows.Forms.PictureBox()
        Me.cmd4 = New System.Windows.Forms.PictureBox()
        Me.cmd5 = New System.Windows.Forms.PictureBox()
        Me.cmd6 = New System.Windows.Forms.PictureBox()
        Me.cmd7 = New System.Windows.Forms.PictureBox()
        Me.cmd8 = New System.Windows.Forms.PictureBox()
        Me.cmd9 = New System.Windows.Forms.PictureBox()
        Me.cmdMulti = New System.Windows.Forms.PictureBox()
        Me.cmd0 = New System.Windows.Forms.PictureBox()
        Me.cmdFav = New System.Windows.Forms.PictureBox()
        CType(Me.lblRemote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblChannel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdMulti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdFav, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Lime
        Me.Label1.Location = New System.Drawing.Point(40, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 35)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Lime
        Me.Label2.Location = New System.Drawing.Point(130, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 35)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "-"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRemote
        '
        Me.lblRemote.BackgroundImage = CType(resources.GetObject("lblRemote.BackgroundImage"), System.Drawing.Image)
        Me.lblRemote.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRemote.Location = New System.Drawing.Point(16, 23)
        Me.lblRemote.Name = "lblRemote"
        Me.lblRemote.Size = New System.Drawing.Size(46, 27)
        Me.lblRemote.TabIndex = 3
        Me.lblRemote.TabStop = False
        '
        'lblChannel
        '
        Me.lblChannel.BackgroundImage = CType(resources.GetObject("lblChannel.BackgroundImage"), System.Drawing.Image)
        Me.lblChannel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblChannel.Location = New System.Drawing.Point(68, 25)
        Me.lblChannel.Name = "lblChannel"
        Me.lblChannel.Size = New System.Drawing.Size(71, 28)
        Me.lblChannel.TabIndex = 4
        Me.lblChannel.TabStop = False
        '
        'lblFav
        '
        Me.lblFav.BackgroundImage = CType(resources.GetObject("lblFav.BackgroundImage"), System.Drawing.Image)
        Me.lblFav.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFav.Location = New System.Drawing.Point(148, 24)
        Me.lblFav.Name = "lblFav"
        Me.lblFav.Size = New System.Drawing.Size(53, 27)
        Me.lblFav.TabIndex = 5
        Me.lblFav.TabStop = False
        '
        'cmd1
        '
        Me.cmd1.BackgroundImage = CType(resources.GetObject("cmd1.BackgroundImage"), System.Drawing.Image)
        Me.cmd1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd1.Location = New System.Drawing.Point(45, 150)
        Me.cmd1.Name = "cmd1"
        Me.cmd1.Size = New System.Drawing.Size(33, 33)
        Me.cmd1.TabIndex = 6
        Me.cmd1.TabStop = False
        '
        'cmd2
        '
        Me.cmd2.BackgroundImage = CType(resources.GetObject("cmd2.BackgroundImage"), System.Drawing.Image)
        Me.cmd2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd2.Location = New System.Drawing.Point(95, 150)
        Me.cmd2.Name = "cmd2"
        Me.cmd2.Size = New System.Drawing.Size(33, 33)
        Me.cmd2.TabIndex = 7
        Me.cmd2.TabStop = False
        '
        'cmd3
        '
        Me.cmd3.BackgroundImage = CType(resources.GetObject("cmd3.BackgroundImage"), System.Drawing.Image)
        Me.cmd3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd3.Location = New System.Drawing.Point(145, 150)
        Me.cmd3.Name = "cmd3"
        Me.cmd3.Size = New System.Drawing.Size(33, 33)
        Me.cmd3.TabIndex = 8
        Me.cmd3.TabStop = False
        '
        'cmd4
        '
        Me.cmd4.BackgroundImage = CType(resources.GetObject("cmd4.BackgroundImage"), System.Drawing.Image)
        Me.cmd4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd4.Location = New System.Drawing.Point(45, 200)
        Me.cmd4.Name = "cmd4"
        Me.cmd4.Size = New System.Drawing.Size(33, 33)
        Me.cmd4.TabIndex = 9
        Me.cmd4.TabStop = False
        '
        'cmd5
        '
        Me.cmd5.BackgroundImage = CType(resources.GetObject("cmd5.BackgroundImage"), System.Drawing.Image)
        Me.cmd5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd5.Location = New System.Drawing.Point(95, 200)
        Me.cmd5.Name = "cmd5"
        Me.cmd5.Size = New System.Drawing.Size(33, 33)
        Me.cmd5.TabIndex = 10
        Me.cmd5.TabStop = False
        '
        'cmd6
        '
        Me.cmd6.BackgroundImage = CType(resources.GetObject("cmd6.BackgroundImage"), System.Drawing.Image)
        Me.cmd6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd6.Location = New System.Drawing.Point(145, 200)
        Me.cmd6.Name = "cmd6"
        Me.cmd6.Size = New System.Drawing.Size(33, 33)
        Me.cmd6.TabIndex = 11
        Me.cmd6.TabStop = False
        '
        'cmd7
        '
        Me.cmd7.BackgroundImage = CType(resources.GetObject("cmd7.BackgroundImage"), System.Drawing.Image)
        Me.cmd7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd7.Location = New System.Drawing.Point(45, 250)
        Me.cmd7.Name = "cmd7"
        Me.cmd7.Size = New System.Drawing.Size(33, 33)
        Me.cmd7.TabIndex = 12
        Me.cmd7.TabStop = False
        '
        'cmd8
        '
        Me.cmd8.BackgroundImage = CType(resources.GetObject("cmd8.BackgroundImage"), System.Drawing.Image)
        Me.cmd8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd8.Location = New System.Drawing.Point(95, 250)
        Me.cmd8.Name = "cmd8"
        Me.cmd8.Size = New System.Drawing.Size(33, 33)
        Me.cmd8.TabIndex = 13
        Me.cmd8.TabStop = False
        '
        'cmd9
        '
        Me.cmd9.BackgroundImage = CType(resources.GetObject("cmd9.BackgroundImage"), System.Drawing.Image)
        Me.cmd9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd9.Location = New System.Drawing.Point(145, 250)
        Me.cmd9.Name = "cmd9"
        Me.cmd9.Size = New System.Drawing.Size(33, 33)
        Me.cmd9.TabIndex = 14
        Me.cmd9.TabStop = False
        '
        'cmdMulti
        '
        Me.cmdMulti.BackgroundImage = CType(resources.GetObject("cmdMulti.BackgroundImage"), System.Drawing.Image)
        Me.cmdMulti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdMulti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdMulti.Location = New System.Drawing.Point(45, 300)
        Me.cmdMulti.Name = "cmdMulti"
        Me.cmdMulti.Size = New System.Drawing.Size(33, 33)
        Me.cmdMulti.TabIndex = 15
        Me.cmdMulti.TabStop = False
        '
        'cmd0
        '
        Me.cmd0.BackgroundImage = CType(resources.GetObject("cmd0.BackgroundImage"), System.Drawing.Image)
        Me.cmd0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd0.Location = New System.Drawing.Point(95, 300)
        Me.cmd0.Name = "cmd0"
        Me.cmd0.Size = New System.Drawing.Size(33, 33)
        Me.cmd0.TabIndex = 16
        Me.cmd0.TabStop = False
        '
        'cmdFav
        '
        Me.cmdFav.BackgroundImage = CType(resources.GetObject("cmdFav.BackgroundImage"), System.Drawing.Image)
        Me.cmdFav.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdFav.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdFav.Location = New System.Drawing.Point(145, 300)
        Me.cmdFav.Name = "cmdFav"
        Me.cmdFav.Size = New System.Drawing.Size(33, 33)
        Me.cmdFav.TabIndex = 17
        Me.cmdFav.TabStop = False
        '
        'ucRemote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblRemote)
        Me.Controls.Add(Me.lblChannel)
        Me.Controls.Add(Me.lblFav)
        Me.Controls.Add(Me.cmd1)
        Me.Controls.Add(Me.cmd2)
        Me.Controls.Add(Me.cmd3)
        Me.Controls.Add(Me.cmd4)
        Me.Controls.Add(Me.cmd5)
        Me.Controls.Add(Me.cmd6)
        Me.Controls.Add(Me.cmd7)
        Me.Controls.Add(Me.cmd8)
        Me.Controls.Add(Me.cmd9)
        Me.Controls.Add(Me.cmdMulti)
        Me.Controls.Add(Me.cmd0)
        Me.Controls.Add(Me.cmdFav)
        Me.Name = "ucRemote"
        Me.Size = New System.Drawing.Size(223, 515)
        CType(Me.lblRemote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblChannel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdMulti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdFav, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblRemote As System.Windows.Forms.PictureBox
    Friend WithEvents lblChannel As System.Windows.Forms.PictureBox
    Friend WithEvents lblFav As System.Windows.Forms.PictureBox
    Friend WithEvents cmd1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmd2 As System.Windows.Forms.PictureBox
    Friend WithEvents cmd3 As System.Windows.Forms.PictureBox
    Friend WithEvents cmd4 As System.Windows.Forms.PictureBox
    Friend WithEvents cmd5 As System.Windows.Forms.PictureBox
    Friend WithEvents cmd6 As System.Windows.Forms.PictureBox
    Friend WithEvents cmd7 As System.Windows.Forms.PictureBox
    Friend WithEvents cmd8 As System.Windows.Forms.PictureBox
    Friend WithEvents cmd9 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdMulti As System.Windows.Forms.PictureBox
    Friend WithEvents cmd0 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdFav As System.Windows.Forms.PictureBox

End Class
