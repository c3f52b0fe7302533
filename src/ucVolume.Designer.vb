<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucVolume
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucVolume))
        Me.cmdVolYes = New System.Windows.Forms.PictureBox
        Me.cmdVolNo = New System.Windows.Forms.PictureBox
        Me.cmdPoint = New System.Windows.Forms.PictureBox
        Me.cmdbarRed = New System.Windows.Forms.PictureBox
        Me.cmdbarBlack = New System.Windows.Forms.PictureBox
        CType(Me.cmdVolYes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdVolNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdPoint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdbarRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdbarBlack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdVolYes
        '
        Me.cmdVolYes.BackColor = System.Drawing.Color.Transparent
        Me.cmdVolYes.BackgroundImage = CType(resources.GetObject("cmdVolYes.BackgroundImage"), System.Drawing.Image)
        Me.cmdVolYes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdVolYes.Location = New System.Drawing.Point(3, 3)
        Me.cmdVolYes.Name = "cmdVolYes"
        Me.cmdVolYes.Size = New System.Drawing.Size(20, 18)
        Me.cmdVolYes.TabIndex = 48
        Me.cmdVolYes.TabStop = False
        '
        'cmdVolNo
        '
        Me.cmdVolNo.BackColor = System.Drawing.Color.Transparent
        Me.cmdVolNo.BackgroundImage = CType(resources.GetObject("cmdVolNo.BackgroundImage"), System.Drawing.Image)
        Me.cmdVolNo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdVolNo.Location = New System.Drawing.Point(3, 3)
        Me.cmdVolNo.Name = "cmdVolNo"
        Me.cmdVolNo.Size = New System.Drawing.Size(20, 18)
        Me.cmdVolNo.TabIndex = 52
        Me.cmdVolNo.TabStop = False
        '
        'cmdPoint
        '
        Me.cmdPoint.BackColor = System.Drawing.Color.Transparent
        Me.cmdPoint.BackgroundImage = CType(resources.GetObject("cmdPoint.BackgroundImage"), System.Drawing.Image)
        Me.cmdPoint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPoint.Location = New System.Drawing.Point(184, 4)
        Me.cmdPoint.Name = "cmdPoint"
        Me.cmdPoint.Size = New System.Drawing.Size(10, 13)
        Me.cmdPoint.TabIndex = 49
        Me.cmdPoint.TabStop = False
        '
        'cmdbarRed
        '
        Me.cmdbarRed.BackColor = System.Drawing.Color.Transparent
        Me.cmdbarRed.BackgroundImage = CType(resources.GetObject("cmdbarRed.BackgroundImage"), System.Drawing.Image)
        Me.cmdbarRed.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdbarRed.Location = New System.Drawing.Point(24, 5)
        Me.cmdbarRed.Name = "cmdbarRed"
        Me.cmdbarRed.Size = New System.Drawing.Size(170, 12)
        Me.cmdbarRed.TabIndex = 51
        Me.cmdbarRed.TabStop = False
        '
        'cmdbarBlack
        '
        Me.cmdbarBlack.BackColor = System.Drawing.Color.Transparent
        Me.cmdbarBlack.BackgroundImage = CType(resources.GetObject("cmdbarBlack.BackgroundImage"), System.Drawing.Image)
        Me.cmdbarBlack.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdbarBlack.Location = New System.Drawing.Point(24, 6)
        Me.cmdbarBlack.Name = "cmdbarBlack"
        Me.cmdbarBlack.Size = New System.Drawing.Size(170, 12)
        Me.cmdbarBlack.TabIndex = 50
        Me.cmdbarBlack.TabStop = False
        '
        'ucVolume
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.cmdVolYes)
        Me.Controls.Add(Me.cmdVolNo)
        Me.Controls.Add(Me.cmdPoint)
        Me.Controls.Add(Me.cmdbarRed)
        Me.Controls.Add(Me.cmdbarBlack)
        Me.Name = "ucVolume"
        Me.Size = New System.Drawing.Size(205, 25)
        CType(Me.cmdVolYes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdVolNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdPoint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdbarRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdbarBlack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdVolYes As System.Windows.Forms.PictureBox
    Friend WithEvents cmdVolNo As System.Windows.Forms.PictureBox
    Friend WithEvents cmdPoint As System.Windows.Forms.PictureBox
    Friend WithEvents cmdbarRed As System.Windows.Forms.PictureBox
    Friend WithEvents cmdbarBlack As System.Windows.Forms.PictureBox

End Class
