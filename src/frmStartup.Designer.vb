<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStartup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStartup))
        Me.UcUpdateAlert1 = New ZALBEDOR.ucUpdateAlert()
        Me.UcMustUpdateAlert1 = New ZALBEDOR.ucMustUpdateAlert()
        Me.UcDownload1 = New ZALBEDOR.ucDownload()
        Me.SuspendLayout()
        '
        'UcUpdateAlert1
        '
        Me.UcUpdateAlert1.BackgroundImage = CType(resources.GetObject("UcUpdateAlert1.BackgroundImage"), System.Drawing.Image)
        Me.UcUpdateAlert1.Location = New System.Drawing.Point(0, 0)
        Me.UcUpdateAlert1.Name = "UcUpdateAlert1"
        Me.UcUpdateAlert1.Size = New System.Drawing.Size(563, 181)
        Me.UcUpdateAlert1.TabIndex = 0
        Me.UcUpdateAlert1.Visible = False
        '
        'UcMustUpdateAlert1
        '
        Me.UcMustUpdateAlert1.BackgroundImage = CType(resources.GetObject("UcMustUpdateAlert1.BackgroundImage"), System.Drawing.Image)
        Me.UcMustUpdateAlert1.Location = New System.Drawing.Point(0, 0)
        Me.UcMustUpdateAlert1.Name = "UcMustUpdateAlert1"
        Me.UcMustUpdateAlert1.Size = New System.Drawing.Size(563, 180)
        Me.UcMustUpdateAlert1.TabIndex = 1
        Me.UcMustUpdateAlert1.Visible = False
        '
        'UcDownload1
        '
        Me.UcDownload1.BackgroundImage = CType(resources.GetObject("UcDownload1.BackgroundImage"), System.Drawing.Image)
        Me.UcDownload1.Location = New System.Drawing.Point(0, 0)
        Me.UcDownload1.Name = "UcDownload1"
        Me.UcDownload1.Size = New System.Drawing.Size(562, 180)
        Me.UcDownload1.TabIndex = 2
        Me.UcDownload1.Visible = False
        '
        'frmStartup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(563, 181)
        Me.Controls.Add(Me.UcUpdateAlert1)
        Me.Controls.Add(Me.UcMustUpdateAlert1)
        Me.Controls.Add(Me.UcDownload1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmStartup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TeltaTec"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UcUpdateAlert1 As ZALBEDOR.ucUpdateAlert
    Friend WithEvents UcMustUpdateAlert1 As ZALBEDOR.ucMustUpdateAlert
    Friend WithEvents UcDownload1 As ZALBEDOR.ucDownload

End Class
