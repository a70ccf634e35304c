<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UserControlElicomScale
    Inherits System.Windows.Forms.UserControl

    'Das Userform überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.ButtonGewichtAblesen = New System.Windows.Forms.Button()
        Me.LabelGewicht = New System.Windows.Forms.Label()
        Me.LabelMsg = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonGewichtAblesen
        '
        Me.ButtonGewichtAblesen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonGewichtAblesen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonGewichtAblesen.Location = New System.Drawing.Point(3, 3)
        Me.ButtonGewichtAblesen.Name = "ButtonGewichtAblesen"
        Me.ButtonGewichtAblesen.Size = New System.Drawing.Size(241, 131)
        Me.ButtonGewichtAblesen.TabIndex = 0
        Me.ButtonGewichtAblesen.Text = "Gewicht ablesen"
        Me.ButtonGewichtAblesen.UseVisualStyleBackColor = True
        '
        'LabelGewicht
        '
        Me.LabelGewicht.AutoSize = True
        Me.LabelGewicht.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelGewicht.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGewicht.Location = New System.Drawing.Point(250, 0)
        Me.LabelGewicht.Name = "LabelGewicht"
        Me.LabelGewicht.Size = New System.Drawing.Size(242, 137)
        Me.LabelGewicht.TabIndex = 1
        Me.LabelGewicht.Text = "0.00"
        Me.LabelGewicht.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelMsg
        '
        Me.LabelMsg.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.LabelMsg, 2)
        Me.LabelMsg.Location = New System.Drawing.Point(3, 137)
        Me.LabelMsg.Name = "LabelMsg"
        Me.LabelMsg.Size = New System.Drawing.Size(16, 13)
        Me.LabelMsg.TabIndex = 2
        Me.LabelMsg.Text = "..."
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonGewichtAblesen, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelMsg, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelGewicht, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(495, 274)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'UserControlElicomScale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "UserControlElicomScale"
        Me.Size = New System.Drawing.Size(495, 274)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ButtonGewichtAblesen As System.Windows.Forms.Button
    Friend WithEvents LabelGewicht As System.Windows.Forms.Label
    Friend WithEvents LabelMsg As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
End Class
