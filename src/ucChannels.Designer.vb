<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucChannels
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucChannels))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdDefualt = New System.Windows.Forms.PictureBox()
        Me.lblChannel = New System.Windows.Forms.PictureBox()
        Me.lblFav = New System.Windows.Forms.PictureBox()
        Me.lblRemote = New System.Windows.Forms.PictureBox()
        Me.UcCombobox1 = New ZALBEDOR.ucCombobox()
        CType(Me.cmdDefualt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblChannel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRemote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Location = New System.Drawing.Point(37, 69)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(142, 242)
        Me.Panel1.TabIndex = 48
        '
        'cmdDefualt
        '
        Me.cmdDefualt.BackColor = System.Drawing.Color.Transparent
        Me.cmdDefualt.BackgroundImage = CType(resources.GetObject("cmdDefualt.BackgroundImage"), System.Drawing.Image)
        Me.cmdDefualt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdDefualt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDefualt.Location = New System.Drawing.Point(47, 364)
        Me.cmdDefualt.Name = "cmdDefualt"
        Me.cmdDefualt.Size = New System.Drawing.Size(118, 49)
        Me.cmdDefualt.TabIndex = 51
        Me.cmdDefualt.TabStop = False
        '
        'lblChannel
        '
        Me.lblChannel.BackgroundImage = CType(resources.GetObject("lblChannel.BackgroundImage"), System.Drawing.Image)
        Me.lblChannel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblChannel.Location = New System.Drawing.Point(68, 25)
        Me.lblChannel.Name = "lblChannel"
        Me.lblChannel.Size = New System.Drawing.Size(71, 28)
        Me.lblChannel.TabIndex = 60
        Me.lblChannel.TabStop = False
        '
        'lblFav
        '
        Me.lblFav.BackgroundImage = CType(resources.GetObject("lblFav.BackgroundImage"), System.Drawing.Image)
        Me.lblFav.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFav.Location = New System.Drawing.Point(148, 24)
        Me.lblFav.Name = "lblFav"
        Me.lblFav.Size = New System.Drawing.Size(53, 27)
        Me.lblFav.TabIndex = 61
        Me.lblFav.TabStop = False
        '
        'lblRemote
        '
        Me.lblRemote.BackgroundImage = CType(resources.GetObject("lblRemote.BackgroundImage"), System.Drawing.Image)
        Me.lblRemote.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRemote.Location = New System.Drawing.Point(16, 23)
        Me.lblRemote.Name = "lblRemote"
        Me.lblRemote.Size = New System.Drawing.Size(46, 27)
        Me.lblRemote.TabIndex = 62
        Me.lblRemote.TabStop = False
        '
        'UcCombobox1
        '
        Me.UcCombobox1.BackColor = System.Drawing.Color.Transparent
        Me.UcCombobox1.BackgroundImage = CType(resources.GetObject("UcCombobox1.BackgroundImage"), System.Drawing.Image)
        Me.UcCombobox1.bandwidtd = "."
        Me.UcCombobox1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.UcCombobox1.Location = New System.Drawing.Point(37, 322)
        Me.UcCombobox1.Name = "UcCombobox1"
        Me.UcCombobox1.Size = New System.Drawing.Size(153, 44)
        Me.UcCombobox1.TabIndex = 56
        Me.UcCombobox1.TabStop = False
        '
        'ucChannels
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.Controls.Add(Me.lblFav)
        Me.Controls.Add(Me.lblRemote)
        Me.Controls.Add(Me.lblChannel)
        Me.Controls.Add(Me.UcCombobox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdDefualt)
        Me.Name = "ucChannels"
        Me.Size = New System.Drawing.Size(228, 531)
        CType(Me.cmdDefualt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblChannel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRemote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdDefualt As System.Windows.Forms.PictureBox
    Friend WithEvents UcCombobox1 As ZALBEDOR.ucCombobox
    Friend WithEvents lblRemote As System.Windows.Forms.PictureBox
    Friend WithEvents lblFav As System.Windows.Forms.PictureBox
    Friend WithEvents lblChannel As System.Windows.Forms.PictureBox


End Class
