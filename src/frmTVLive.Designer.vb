<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTVLive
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTVLive))
        Me.p1 = New System.Windows.Forms.WebBrowser()
        Me.tmLoading = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.tb = New System.Windows.Forms.TextBox()
        Me.UcPlayer1 = New ZALBEDOR.ucPlayer()
        Me.UcRemote1 = New ZALBEDOR.ucRemote()
        Me.UcChannels1 = New ZALBEDOR.ucChannels()
        Me.UcFavorite1 = New ZALBEDOR.ucFavorite()
        Me.SuspendLayout()
        '
        'p1
        '
        Me.p1.Location = New System.Drawing.Point(529, 408)
        Me.p1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.p1.Name = "p1"
        Me.p1.ScrollBarsEnabled = False
        Me.p1.Size = New System.Drawing.Size(150, 60)
        Me.p1.TabIndex = 47
        Me.p1.TabStop = False
        Me.p1.Url = New System.Uri("", System.UriKind.Relative)
        '
        'tmLoading
        '
        Me.tmLoading.Enabled = True
        '
        'BackgroundWorker1
        '
        '
        'Timer5
        '
        Me.Timer5.Enabled = True
        Me.Timer5.Interval = 500
        '
        'tb
        '
        Me.tb.Location = New System.Drawing.Point(252, 363)
        Me.tb.Name = "tb"
        Me.tb.Size = New System.Drawing.Size(10, 20)
        Me.tb.TabIndex = 53
        '
        'UcPlayer1
        '
        Me.UcPlayer1.BackColor = System.Drawing.Color.Transparent
        Me.UcPlayer1.BackgroundImage = CType(resources.GetObject("UcPlayer1.BackgroundImage"), System.Drawing.Image)
        Me.UcPlayer1.Location = New System.Drawing.Point(-6, -6)
        Me.UcPlayer1.Name = "UcPlayer1"
        Me.UcPlayer1.process = "Connecting........!"
        Me.UcPlayer1.Size = New System.Drawing.Size(518, 515)
        Me.UcPlayer1.TabIndex = 1
        Me.UcPlayer1.TabStop = False
        '
        'UcRemote1
        '
        Me.UcRemote1.BackColor = System.Drawing.Color.Transparent
        Me.UcRemote1.BackgroundImage = CType(resources.GetObject("UcRemote1.BackgroundImage"), System.Drawing.Image)
        Me.UcRemote1.IDincontrolArray = "."
        Me.UcRemote1.Location = New System.Drawing.Point(480, -6)
        Me.UcRemote1.Name = "UcRemote1"
        Me.UcRemote1.Size = New System.Drawing.Size(223, 515)
        Me.UcRemote1.TabIndex = 48
        Me.UcRemote1.TabStop = False
        '
        'UcChannels1
        '
        Me.UcChannels1.BackgroundImage = CType(resources.GetObject("UcChannels1.BackgroundImage"), System.Drawing.Image)
        Me.UcChannels1.Location = New System.Drawing.Point(498, -15)
        Me.UcChannels1.Name = "UcChannels1"
        Me.UcChannels1.Size = New System.Drawing.Size(205, 531)
        Me.UcChannels1.TabIndex = 49
        Me.UcChannels1.TabStop = False
        '
        'UcFavorite1
        '
        Me.UcFavorite1.BackgroundImage = CType(resources.GetObject("UcFavorite1.BackgroundImage"), System.Drawing.Image)
        Me.UcFavorite1.Location = New System.Drawing.Point(481, -6)
        Me.UcFavorite1.Name = "UcFavorite1"
        Me.UcFavorite1.Size = New System.Drawing.Size(240, 512)
        Me.UcFavorite1.TabIndex = 52
        '
        'frmTVLive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(716, 517)
        Me.Controls.Add(Me.UcPlayer1)
        Me.Controls.Add(Me.p1)
        Me.Controls.Add(Me.UcRemote1)
        Me.Controls.Add(Me.UcChannels1)
        Me.Controls.Add(Me.UcFavorite1)
        Me.Controls.Add(Me.tb)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmTVLive"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TeltaTec"
        Me.TransparencyKey = System.Drawing.SystemColors.Control
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UcPlayer1 As ucPlayer
    Friend WithEvents p1 As System.Windows.Forms.WebBrowser
    Friend WithEvents tmLoading As System.Windows.Forms.Timer
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents UcRemote1 As ZALBEDOR.ucRemote
    Friend WithEvents UcChannels1 As ZALBEDOR.ucChannels
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents UcFavorite1 As ZALBEDOR.ucFavorite
    Friend WithEvents tb As System.Windows.Forms.TextBox

End Class
