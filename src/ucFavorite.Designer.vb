<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucFavorite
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucFavorite))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdDel = New System.Windows.Forms.PictureBox
        Me.lblFav = New System.Windows.Forms.PictureBox
        Me.lblRemote = New System.Windows.Forms.PictureBox
        Me.lblChannel = New System.Windows.Forms.PictureBox
        CType(Me.cmdDel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRemote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblChannel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Location = New System.Drawing.Point(55, 59)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(144, 299)
        Me.Panel1.TabIndex = 59
        '
        'cmdDel
        '
        Me.cmdDel.BackColor = System.Drawing.Color.Transparent
        Me.cmdDel.BackgroundImage = CType(resources.GetObject("cmdDel.BackgroundImage"), System.Drawing.Image)
        Me.cmdDel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDel.Location = New System.Drawing.Point(67, 362)
        Me.cmdDel.Name = "cmdDel"
        Me.cmdDel.Size = New System.Drawing.Size(118, 49)
        Me.cmdDel.TabIndex = 61
        Me.cmdDel.TabStop = False
        '
        'lblFav
        '
        Me.lblFav.BackgroundImage = CType(resources.GetObject("lblFav.BackgroundImage"), System.Drawing.Image)
        Me.lblFav.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFav.Location = New System.Drawing.Point(166, 12)
        Me.lblFav.Name = "lblFav"
        Me.lblFav.Size = New System.Drawing.Size(54, 28)
        Me.lblFav.TabIndex = 64
        Me.lblFav.TabStop = False
        '
        'lblRemote
        '
        Me.lblRemote.BackgroundImage = CType(resources.GetObject("lblRemote.BackgroundImage"), System.Drawing.Image)
        Me.lblRemote.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRemote.Location = New System.Drawing.Point(34, 13)
        Me.lblRemote.Name = "lblRemote"
        Me.lblRemote.Size = New System.Drawing.Size(46, 26)
        Me.lblRemote.TabIndex = 65
        Me.lblRemote.TabStop = False
        '
        'lblChannel
        '
        Me.lblChannel.BackgroundImage = CType(resources.GetObject("lblChannel.BackgroundImage"), System.Drawing.Image)
        Me.lblChannel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblChannel.Location = New System.Drawing.Point(86, 15)
        Me.lblChannel.Name = "lblChannel"
        Me.lblChannel.Size = New System.Drawing.Size(71, 27)
        Me.lblChannel.TabIndex = 63
        Me.lblChannel.TabStop = False
        '
        'ucFavorite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.Controls.Add(Me.lblFav)
        Me.Controls.Add(Me.lblRemote)
        Me.Controls.Add(Me.lblChannel)
        Me.Controls.Add(Me.cmdDel)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "ucFavorite"
        Me.Size = New System.Drawing.Size(240, 512)
        CType(Me.cmdDel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRemote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblChannel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdDel As System.Windows.Forms.PictureBox
    Friend WithEvents lblFav As System.Windows.Forms.PictureBox
    Friend WithEvents lblRemote As System.Windows.Forms.PictureBox
    Friend WithEvents lblChannel As System.Windows.Forms.PictureBox

End Class
