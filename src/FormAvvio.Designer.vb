<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAvvio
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
        Me.ButtonPesciolini1 = New System.Windows.Forms.Button()
        Me.ButtonPesciolini2 = New System.Windows.Forms.Button()
        Me.ButtonPesciolini3 = New System.Windows.Forms.Button()
        Me.ButtonPesciolini4 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ButtonPesciolini1
        '
        Me.ButtonPesciolini1.Location = New System.Drawing.Point(40, 30)
        Me.ButtonPesciolini1.Name = "ButtonPesciolini1"
        Me.ButtonPesciolini1.Size = New System.Drawing.Size(400, 50)
        Me.ButtonPesciolini1.TabIndex = 0
        Me.ButtonPesciolini1.Text = "Pesciolini 1: problemi da 1 a 30"
        Me.ButtonPesciolini1.UseVisualStyleBackColor = True
        '
        'ButtonPesciolini2
        '
        Me.ButtonPesciolini2.Location = New System.Drawing.Point(40, 100)
        Me.ButtonPesciolini2.Name = "ButtonPesciolini2"
        Me.ButtonPesciolini2.Size = New System.Drawing.Size(400, 50)
        Me.ButtonPesciolini2.TabIndex = 1
        Me.ButtonPesciolini2.Text = "Pesciolini 2: problemi da 31 a 60"
        Me.ButtonPesciolini2.UseVisualStyleBackColor = True
        '
        'ButtonPesciolini3
        '
        Me.ButtonPesciolini3.Location = New System.Drawing.Point(40, 170)
        Me.ButtonPesciolini3.Name = "ButtonPesciolini3"
        Me.ButtonPesciolini3.Size = New System.Drawing.Size(400, 50)
        Me.ButtonPesciolini3.TabIndex = 2
        Me.ButtonPesciolini3.Text = "Pesciolini 3: problemi da 61 a 90"
        Me.ButtonPesciolini3.UseVisualStyleBackColor = True
        '
        'ButtonPesciolini4
        '
        Me.ButtonPesciolini4.Location = New System.Drawing.Point(40, 240)
        Me.ButtonPesciolini4.Name = "ButtonPesciolini4"
        Me.ButtonPesciolini4.Size = New System.Drawing.Size(400, 50)
        Me.ButtonPesciolini4.TabIndex = 3
        Me.ButtonPesciolini4.Text = "Pesciolini 4: tutti i 90 problemi"
        Me.ButtonPesciolini4.UseVisualStyleBackColor = True
        '
        'FormAvvio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 320)
        Me.Controls.Add(Me.ButtonPesciolini1)
        Me.Controls.Add(Me.ButtonPesciolini2)
        Me.Controls.Add(Me.ButtonPesciolini3)
        Me.Controls.Add(Me.ButtonPesciolini4)
        Me.Name = "FormAvvio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesciolini"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ButtonPesciolini1 As System.Windows.Forms.Button
    Friend WithEvents ButtonPesciolini2 As System.Windows.Forms.Button
    Friend WithEvents ButtonPesciolini3 As System.Windows.Forms.Button
    Friend WithEvents ButtonPesciolini4 As System.Windows.Forms.Button
End Class
