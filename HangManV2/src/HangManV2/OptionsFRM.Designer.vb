Namespace HangManV2
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsFRM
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OptionsFRM))
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.minletters = New System.Windows.Forms.NumericUpDown
        Me.Maxletters = New System.Windows.Forms.NumericUpDown
        Me.UseMore = New System.Windows.Forms.CheckBox
        CType(Me.minletters, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Maxletters, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(64, 107)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(145, 107)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(135, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Minimum Number of Letters"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(138, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Maximum Number of Letters"
        '
        'minletters
        '
        Me.minletters.Location = New System.Drawing.Point(158, 15)
        Me.minletters.Name = "minletters"
        Me.minletters.Size = New System.Drawing.Size(50, 20)
        Me.minletters.TabIndex = 4
        '
        'Maxletters
        '
        Me.Maxletters.Location = New System.Drawing.Point(158, 44)
        Me.Maxletters.Maximum = New Decimal(New Integer() {21, 0, 0, 0})
        Me.Maxletters.Name = "Maxletters"
        Me.Maxletters.Size = New System.Drawing.Size(50, 20)
        Me.Maxletters.TabIndex = 5
        '
        'UseMore
        '
        Me.UseMore.AutoSize = True
        Me.UseMore.Location = New System.Drawing.Point(117, 81)
        Me.UseMore.Name = "UseMore"
        Me.UseMore.Size = New System.Drawing.Size(106, 17)
        Me.UseMore.TabIndex = 6
        Me.UseMore.Text = "Use More Words"
        Me.UseMore.UseVisualStyleBackColor = True
        '
        'OptionsFRM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(232, 142)
        Me.Controls.Add(Me.UseMore)
        Me.Controls.Add(Me.Maxletters)
        Me.Controls.Add(Me.minletters)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OptionsFRM"
        Me.ShowInTaskbar = False
        Me.Text = "Hang Man Options"
        CType(Me.minletters, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Maxletters, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents minletters As System.Windows.Forms.NumericUpDown
    Friend WithEvents Maxletters As System.Windows.Forms.NumericUpDown
    Friend WithEvents UseMore As System.Windows.Forms.CheckBox
End Class
End Namespace
