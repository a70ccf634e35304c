<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Display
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Display))
        Me.Zeile1 = New System.Windows.Forms.Label()
        Me.Zeile2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Zeile1
        '
        Me.Zeile1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Zeile1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Zeile1.ForeColor = System.Drawing.Color.Lime
        Me.Zeile1.Location = New System.Drawing.Point(0, 0)
        Me.Zeile1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Zeile1.Name = "Zeile1"
        Me.Zeile1.Size = New System.Drawing.Size(263, 44)
        Me.Zeile1.TabIndex = 0
        Me.Zeile1.Text = "01234567890123456789"
        Me.Zeile1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Zeile2
        '
        Me.Zeile2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Zeile2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Zeile2.ForeColor = System.Drawing.Color.Lime
        Me.Zeile2.Location = New System.Drawing.Point(0, 44)
        Me.Zeile2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Zeile2.Name = "Zeile2"
        Me.Zeile2.Size = New System.Drawing.Size(263, 44)
        Me.Zeile2.TabIndex = 1
        Me.Zeile2.Text = "01234567890123456789"
        Me.Zeile2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Display
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(263, 88)
        Me.Controls.Add(Me.Zeile2)
        Me.Controls.Add(Me.Zeile1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "Display"
        Me.Text = "Display"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Zeile1 As System.Windows.Forms.Label
    Friend WithEvents Zeile2 As System.Windows.Forms.Label

End Class
