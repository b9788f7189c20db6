Namespace HangManV2
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordsFRM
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordsFRM))
        Me.pb1 = New System.Windows.Forms.PictureBox
        Me.Animation = New System.Windows.Forms.Timer(Me.components)
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.FastForeward1 = New HangManV2.FastForeward
        Me.ExitButton1 = New HangManV2.ExitButton
        CType(Me.pb1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pb1
        '
        Me.pb1.BackColor = System.Drawing.Color.Transparent
        Me.pb1.Location = New System.Drawing.Point(12, 38)
        Me.pb1.Name = "pb1"
        Me.pb1.Size = New System.Drawing.Size(406, 141)
        Me.pb1.TabIndex = 0
        Me.pb1.TabStop = False
        '
        'Animation
        '
        Me.Animation.Enabled = True
        Me.Animation.Interval = 10
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Location = New System.Drawing.Point(9, 194)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(116, 13)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Clear saved game data"
        '
        'FastForeward1
        '
        Me.FastForeward1.a = 0
        Me.FastForeward1.BackColor = System.Drawing.Color.Transparent
        Me.FastForeward1.BackgroundImage = CType(resources.GetObject("FastForeward1.BackgroundImage"), System.Drawing.Image)
        Me.FastForeward1.Location = New System.Drawing.Point(353, 184)
        Me.FastForeward1.Name = "FastForeward1"
        Me.FastForeward1.Size = New System.Drawing.Size(20, 20)
        Me.FastForeward1.TabIndex = 3
        '
        'ExitButton1
        '
        Me.ExitButton1.BackColor = System.Drawing.Color.Transparent
        Me.ExitButton1.BackgroundImage = CType(resources.GetObject("ExitButton1.BackgroundImage"), System.Drawing.Image)
        Me.ExitButton1.Location = New System.Drawing.Point(398, 184)
        Me.ExitButton1.Name = "ExitButton1"
        Me.ExitButton1.Size = New System.Drawing.Size(20, 20)
        Me.ExitButton1.TabIndex = 1
        '
        'RecordsFRM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(430, 216)
        Me.Controls.Add(Me.FastForeward1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.ExitButton1)
        Me.Controls.Add(Me.pb1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RecordsFRM"
        Me.Text = "Hang Man Wall of Fame"
        CType(Me.pb1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pb1 As System.Windows.Forms.PictureBox
    Friend WithEvents Animation As System.Windows.Forms.Timer
    Friend WithEvents ExitButton1 As HangManV2.ExitButton
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents FastForeward1 As HangManV2.FastForeward
End Class
End Namespace
