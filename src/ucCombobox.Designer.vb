<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucCombobox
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucCombobox))
        Me.cmdDown = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdUp = New System.Windows.Forms.PictureBox
        Me.cmdDown1 = New System.Windows.Forms.PictureBox
        Me.cmdUp1 = New System.Windows.Forms.PictureBox
        Me.cmdUp2 = New System.Windows.Forms.PictureBox
        Me.cmdDown2 = New System.Windows.Forms.PictureBox
        Me.tm1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.cmdDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdUp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdUp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdDown
        '
        Me.cmdDown.BackColor = System.Drawing.SystemColors.ControlText
        Me.cmdDown.BackgroundImage = CType(resources.GetObject("cmdDown.BackgroundImage"), System.Drawing.Image)
        Me.cmdDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDown.Location = New System.Drawing.Point(117, 21)
        Me.cmdDown.Name = "cmdDown"
        Me.cmdDown.Size = New System.Drawing.Size(25, 14)
        Me.cmdDown.TabIndex = 1
        Me.cmdDown.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "."
        '
        'cmdUp
        '
        Me.cmdUp.BackColor = System.Drawing.SystemColors.ControlText
        Me.cmdUp.BackgroundImage = CType(resources.GetObject("cmdUp.BackgroundImage"), System.Drawing.Image)
        Me.cmdUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdUp.Location = New System.Drawing.Point(117, 8)
        Me.cmdUp.Name = "cmdUp"
        Me.cmdUp.Size = New System.Drawing.Size(25, 14)
        Me.cmdUp.TabIndex = 4
        Me.cmdUp.TabStop = False
        '
        'cmdDown1
        '
        Me.cmdDown1.BackColor = System.Drawing.SystemColors.ControlText
        Me.cmdDown1.BackgroundImage = CType(resources.GetObject("cmdDown1.BackgroundImage"), System.Drawing.Image)
        Me.cmdDown1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdDown1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDown1.Location = New System.Drawing.Point(117, 21)
        Me.cmdDown1.Name = "cmdDown1"
        Me.cmdDown1.Size = New System.Drawing.Size(25, 14)
        Me.cmdDown1.TabIndex = 5
        Me.cmdDown1.TabStop = False
        '
        'cmdUp1
        '
        Me.cmdUp1.BackColor = System.Drawing.SystemColors.ControlText
        Me.cmdUp1.BackgroundImage = CType(resources.GetObject("cmdUp1.BackgroundImage"), System.Drawing.Image)
        Me.cmdUp1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdUp1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdUp1.Location = New System.Drawing.Point(117, 8)
        Me.cmdUp1.Name = "cmdUp1"
        Me.cmdUp1.Size = New System.Drawing.Size(25, 14)
        Me.cmdUp1.TabIndex = 6
        Me.cmdUp1.TabStop = False
        '
        'cmdUp2
        '
        Me.cmdUp2.BackColor = System.Drawing.SystemColors.ControlText
        Me.cmdUp2.BackgroundImage = CType(resources.GetObject("cmdUp2.BackgroundImage"), System.Drawing.Image)
        Me.cmdUp2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdUp2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdUp2.Location = New System.Drawing.Point(117, 8)
        Me.cmdUp2.Name = "cmdUp2"
        Me.cmdUp2.Size = New System.Drawing.Size(25, 14)
        Me.cmdUp2.TabIndex = 7
        Me.cmdUp2.TabStop = False
        '
        'cmdDown2
        '
        Me.cmdDown2.BackColor = System.Drawing.SystemColors.ControlText
        Me.cmdDown2.BackgroundImage = CType(resources.GetObject("cmdDown2.BackgroundImage"), System.Drawing.Image)
        Me.cmdDown2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdDown2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDown2.Location = New System.Drawing.Point(117, 21)
        Me.cmdDown2.Name = "cmdDown2"
        Me.cmdDown2.Size = New System.Drawing.Size(25, 14)
        Me.cmdDown2.TabIndex = 8
        Me.cmdDown2.TabStop = False
        '
        'tm1
        '
        Me.tm1.Enabled = True
        '
        'ucCombobox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.Controls.Add(Me.cmdUp)
        Me.Controls.Add(Me.cmdUp1)
        Me.Controls.Add(Me.cmdDown)
        Me.Controls.Add(Me.cmdDown1)
        Me.Controls.Add(Me.cmdDown2)
        Me.Controls.Add(Me.cmdUp2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Name = "ucCombobox"
        Me.Size = New System.Drawing.Size(152, 44)
        CType(Me.cmdDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdUp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdUp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdDown As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdUp As System.Windows.Forms.PictureBox
    Friend WithEvents cmdDown1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdUp1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdUp2 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdDown2 As System.Windows.Forms.PictureBox
    Friend WithEvents tm1 As System.Windows.Forms.Timer

End Class
