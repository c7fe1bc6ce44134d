<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.MButton1 = New White_Theme_Sample.MButton
        Me.MTheme1 = New White_Theme_Sample.MTheme
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(326, 72)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Edits the custom classes kept in the game's .dsr recipe file." & vbCrLf & vbCrLf & _
            "Choose the .dsr file with ""..."", open a CustomClass editor of Team 1 or Team 2, " & _
            "choose the options and press ""Save""."
        '
        'MButton1
        '
        Me.MButton1.ForeColor = System.Drawing.Color.White
        Me.MButton1.Location = New System.Drawing.Point(325, 1)
        Me.MButton1.Name = "MButton1"
        Me.MButton1.Size = New System.Drawing.Size(23, 23)
        Me.MButton1.TabIndex = 0
        Me.MButton1.Text = "X"
        '
        'MTheme1
        '
        Me.MTheme1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MTheme1.Location = New System.Drawing.Point(0, 0)
        Me.MTheme1.Name = "MTheme1"
        Me.MTheme1.Size = New System.Drawing.Size(350, 120)
        Me.MTheme1.TabIndex = 2
        Me.MTheme1.Text = "Info"
        Me.MTheme1.TitleAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.MTheme1.TitleHeight = 25
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(350, 120)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MButton1)
        Me.Controls.Add(Me.MTheme1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Info"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MButton1 As White_Theme_Sample.MButton
    Friend WithEvents MTheme1 As White_Theme_Sample.MTheme

End Class
