<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEs01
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
        Me.LabelConsegna = New System.Windows.Forms.Label()
        Me.PanelNumero = New System.Windows.Forms.Panel()
        Me.TextBoxNumero = New System.Windows.Forms.TextBox()
        Me.ButtonConferma = New System.Windows.Forms.Button()
        Me.PanelDuePulsanti = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PanelTrePulsanti = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.PanelNumero.SuspendLayout()
        Me.PanelDuePulsanti.SuspendLayout()
        Me.PanelTrePulsanti.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelConsegna
        '
        Me.LabelConsegna.Location = New System.Drawing.Point(12, 9)
        Me.LabelConsegna.Name = "LabelConsegna"
        Me.LabelConsegna.Size = New System.Drawing.Size(776, 330)
        Me.LabelConsegna.TabIndex = 0
        '
        'PanelNumero
        '
        Me.PanelNumero.Controls.Add(Me.TextBoxNumero)
        Me.PanelNumero.Controls.Add(Me.ButtonConferma)
        Me.PanelNumero.Location = New System.Drawing.Point(12, 350)
        Me.PanelNumero.Name = "PanelNumero"
        Me.PanelNumero.Size = New System.Drawing.Size(776, 150)
        Me.PanelNumero.TabIndex = 1
        Me.PanelNumero.Visible = False
        '
        'TextBoxNumero
        '
        Me.TextBoxNumero.Location = New System.Drawing.Point(20, 45)
        Me.TextBoxNumero.Name = "TextBoxNumero"
        Me.TextBoxNumero.Size = New System.Drawing.Size(200, 30)
        Me.TextBoxNumero.TabIndex = 0
        '
        'ButtonConferma
        '
        Me.ButtonConferma.Location = New System.Drawing.Point(240, 35)
        Me.ButtonConferma.Name = "ButtonConferma"
        Me.ButtonConferma.Size = New System.Drawing.Size(120, 50)
        Me.ButtonConferma.TabIndex = 1
        Me.ButtonConferma.Text = "OK"
        Me.ButtonConferma.UseVisualStyleBackColor = True
        '
        'PanelDuePulsanti
        '
        Me.PanelDuePulsanti.Controls.Add(Me.Button1)
        Me.PanelDuePulsanti.Controls.Add(Me.Button2)
        Me.PanelDuePulsanti.Location = New System.Drawing.Point(12, 350)
        Me.PanelDuePulsanti.Name = "PanelDuePulsanti"
        Me.PanelDuePulsanti.Size = New System.Drawing.Size(776, 150)
        Me.PanelDuePulsanti.TabIndex = 2
        Me.PanelDuePulsanti.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(20, 35)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(360, 80)
        Me.Button1.TabIndex = 0
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(400, 35)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(360, 80)
        Me.Button2.TabIndex = 1
        Me.Button2.UseVisualStyleBackColor = True
        '
        'PanelTrePulsanti
        '
        Me.PanelTrePulsanti.Controls.Add(Me.Button3)
        Me.PanelTrePulsanti.Controls.Add(Me.Button4)
        Me.PanelTrePulsanti.Controls.Add(Me.Button5)
        Me.PanelTrePulsanti.Location = New System.Drawing.Point(12, 350)
        Me.PanelTrePulsanti.Name = "PanelTrePulsanti"
        Me.PanelTrePulsanti.Size = New System.Drawing.Size(776, 150)
        Me.PanelTrePulsanti.TabIndex = 3
        Me.PanelTrePulsanti.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(10, 35)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(245, 80)
        Me.Button3.TabIndex = 0
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(265, 35)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(245, 80)
        Me.Button4.TabIndex = 1
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(520, 35)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(245, 80)
        Me.Button5.TabIndex = 2
        Me.Button5.UseVisualStyleBackColor = True
        '
        'FormEs01
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 510)
        Me.Controls.Add(Me.PanelTrePulsanti)
        Me.Controls.Add(Me.PanelDuePulsanti)
        Me.Controls.Add(Me.PanelNumero)
        Me.Controls.Add(Me.LabelConsegna)
        Me.Name = "FormEs01"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesciolini"
        Me.PanelNumero.ResumeLayout(False)
        Me.PanelNumero.PerformLayout()
        Me.PanelDuePulsanti.ResumeLayout(False)
        Me.PanelTrePulsanti.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelConsegna As System.Windows.Forms.Label
    Friend WithEvents PanelNumero As System.Windows.Forms.Panel
    Friend WithEvents TextBoxNumero As System.Windows.Forms.TextBox
    Friend WithEvents ButtonConferma As System.Windows.Forms.Button
    Friend WithEvents PanelDuePulsanti As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PanelTrePulsanti As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
End Class
