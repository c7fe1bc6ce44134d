<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.saveunder = New System.Windows.Forms.TextBox
        Me.MButton13 = New White_Theme_Sample.MButton
        Me.MButton8 = New White_Theme_Sample.MButton
        Me.MButton9 = New White_Theme_Sample.MButton
        Me.MButton10 = New White_Theme_Sample.MButton
        Me.MButton11 = New White_Theme_Sample.MButton
        Me.MButton12 = New White_Theme_Sample.MButton
        Me.MButton7 = New White_Theme_Sample.MButton
        Me.MButton6 = New White_Theme_Sample.MButton
        Me.MButton5 = New White_Theme_Sample.MButton
        Me.MButton4 = New White_Theme_Sample.MButton
        Me.MButton3 = New White_Theme_Sample.MButton
        Me.MButton2 = New White_Theme_Sample.MButton
        Me.MButton1 = New White_Theme_Sample.MButton
        Me.MTheme1 = New White_Theme_Sample.MTheme
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.Location = New System.Drawing.Point(365, 325)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 11)
        Me.Label2.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.Location = New System.Drawing.Point(12, 325)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 11)
        Me.Label1.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Arial", 26.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(23, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(135, 40)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Team 1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Arial", 26.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(283, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(135, 40)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Team 2"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(163, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 15)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Copyright@ 2012"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(202, 159)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(26, 15)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "By."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(174, 188)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 15)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "[SA]SampleAuthor"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(188, 217)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 15)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "From"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.White
        Me.LinkLabel1.Location = New System.Drawing.Point(167, 246)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(92, 15)
        Me.LinkLabel1.TabIndex = 27
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "clanhome.example"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'saveunder
        '
        Me.saveunder.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.saveunder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.saveunder.ForeColor = System.Drawing.Color.White
        Me.saveunder.Location = New System.Drawing.Point(12, 56)
        Me.saveunder.Name = "saveunder"
        Me.saveunder.ReadOnly = True
        Me.saveunder.Size = New System.Drawing.Size(357, 20)
        Me.saveunder.TabIndex = 29
        '
        'MButton13
        '
        Me.MButton13.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.MButton13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MButton13.ForeColor = System.Drawing.Color.White
        Me.MButton13.Location = New System.Drawing.Point(375, 54)
        Me.MButton13.Name = "MButton13"
        Me.MButton13.Size = New System.Drawing.Size(28, 23)
        Me.MButton13.TabIndex = 28
        Me.MButton13.Text = "..."
        '
        'MButton8
        '
        Me.MButton8.ForeColor = System.Drawing.Color.White
        Me.MButton8.Location = New System.Drawing.Point(299, 238)
        Me.MButton8.Name = "MButton8"
        Me.MButton8.Size = New System.Drawing.Size(104, 23)
        Me.MButton8.TabIndex = 20
        Me.MButton8.Text = "CustomClass 5"
        '
        'MButton9
        '
        Me.MButton9.ForeColor = System.Drawing.Color.White
        Me.MButton9.Location = New System.Drawing.Point(299, 209)
        Me.MButton9.Name = "MButton9"
        Me.MButton9.Size = New System.Drawing.Size(104, 23)
        Me.MButton9.TabIndex = 19
        Me.MButton9.Text = "CustomClass 4"
        '
        'MButton10
        '
        Me.MButton10.ForeColor = System.Drawing.Color.White
        Me.MButton10.Location = New System.Drawing.Point(299, 180)
        Me.MButton10.Name = "MButton10"
        Me.MButton10.Size = New System.Drawing.Size(104, 23)
        Me.MButton10.TabIndex = 18
        Me.MButton10.Text = "CustomClass 3"
        '
        'MButton11
        '
        Me.MButton11.ForeColor = System.Drawing.Color.White
        Me.MButton11.Location = New System.Drawing.Point(299, 151)
        Me.MButton11.Name = "MButton11"
        Me.MButton11.Size = New System.Drawing.Size(104, 23)
        Me.MButton11.TabIndex = 17
        Me.MButton11.Text = "CustomClass 2"
        '
        'MButton12
        '
        Me.MButton12.ForeColor = System.Drawing.Color.White
        Me.MButton12.Location = New System.Drawing.Point(299, 122)
        Me.MButton12.Name = "MButton12"
        Me.MButton12.Size = New System.Drawing.Size(104, 23)
        Me.MButton12.TabIndex = 16
        Me.MButton12.Text = "CustomClass 1"
        '
        'MButton7
        '
        Me.MButton7.ForeColor = System.Drawing.Color.White
        Me.MButton7.Location = New System.Drawing.Point(39, 238)
        Me.MButton7.Name = "MButton7"
        Me.MButton7.Size = New System.Drawing.Size(104, 23)
        Me.MButton7.TabIndex = 15
        Me.MButton7.Text = "CustomClass 5"
        '
        'MButton6
        '
        Me.MButton6.ForeColor = System.Drawing.Color.White
        Me.MButton6.Location = New System.Drawing.Point(39, 209)
        Me.MButton6.Name = "MButton6"
        Me.MButton6.Size = New System.Drawing.Size(104, 23)
        Me.MButton6.TabIndex = 14
        Me.MButton6.Text = "CustomClass 4"
        '
        'MButton5
        '
        Me.MButton5.ForeColor = System.Drawing.Color.White
        Me.MButton5.Location = New System.Drawing.Point(39, 180)
        Me.MButton5.Name = "MButton5"
        Me.MButton5.Size = New System.Drawing.Size(104, 23)
        Me.MButton5.TabIndex = 13
        Me.MButton5.Text = "CustomClass 3"
        '
        'MButton4
        '
        Me.MButton4.ForeColor = System.Drawing.Color.White
        Me.MButton4.Location = New System.Drawing.Point(39, 151)
        Me.MButton4.Name = "MButton4"
        Me.MButton4.Size = New System.Drawing.Size(104, 23)
        Me.MButton4.TabIndex = 12
        Me.MButton4.Text = "CustomClass 2"
        '
        'MButton3
        '
        Me.MButton3.ForeColor = System.Drawing.Color.White
        Me.MButton3.Location = New System.Drawing.Point(39, 122)
        Me.MButton3.Name = "MButton3"
        Me.MButton3.Size = New System.Drawing.Size(104, 23)
        Me.MButton3.TabIndex = 11
        Me.MButton3.Text = "CustomClass 1"
        '
        'MButton2
        '
        Me.MButton2.ForeColor = System.Drawing.Color.White
        Me.MButton2.Location = New System.Drawing.Point(365, 2)
        Me.MButton2.Name = "MButton2"
        Me.MButton2.Size = New System.Drawing.Size(59, 23)
        Me.MButton2.TabIndex = 10
        Me.MButton2.Text = "Info"
        '
        'MButton1
        '
        Me.MButton1.ForeColor = System.Drawing.Color.White
        Me.MButton1.Location = New System.Drawing.Point(425, 2)
        Me.MButton1.Name = "MButton1"
        Me.MButton1.Size = New System.Drawing.Size(23, 23)
        Me.MButton1.TabIndex = 9
        Me.MButton1.Text = "X"
        '
        'MTheme1
        '
        Me.MTheme1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MTheme1.Location = New System.Drawing.Point(0, 0)
        Me.MTheme1.Name = "MTheme1"
        Me.MTheme1.Size = New System.Drawing.Size(450, 265)
        Me.MTheme1.TabIndex = 30
        Me.MTheme1.Text = "MW³ CustomClasses By.SampleAuthor"
        Me.MTheme1.TitleAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.MTheme1.TitleHeight = 25
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(450, 265)
        Me.Controls.Add(Me.saveunder)
        Me.Controls.Add(Me.MButton13)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MButton8)
        Me.Controls.Add(Me.MButton9)
        Me.Controls.Add(Me.MButton10)
        Me.Controls.Add(Me.MButton11)
        Me.Controls.Add(Me.MButton12)
        Me.Controls.Add(Me.MButton7)
        Me.Controls.Add(Me.MButton6)
        Me.Controls.Add(Me.MButton5)
        Me.Controls.Add(Me.MButton4)
        Me.Controls.Add(Me.MButton3)
        Me.Controls.Add(Me.MButton2)
        Me.Controls.Add(Me.MButton1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MTheme1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MW3 Class"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MButton1 As White_Theme_Sample.MButton
    Friend WithEvents MButton2 As White_Theme_Sample.MButton
    Friend WithEvents MButton3 As White_Theme_Sample.MButton
    Friend WithEvents MButton4 As White_Theme_Sample.MButton
    Friend WithEvents MButton5 As White_Theme_Sample.MButton
    Friend WithEvents MButton6 As White_Theme_Sample.MButton
    Friend WithEvents MButton7 As White_Theme_Sample.MButton
    Friend WithEvents MButton8 As White_Theme_Sample.MButton
    Friend WithEvents MButton9 As White_Theme_Sample.MButton
    Friend WithEvents MButton10 As White_Theme_Sample.MButton
    Friend WithEvents MButton11 As White_Theme_Sample.MButton
    Friend WithEvents MButton12 As White_Theme_Sample.MButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MButton13 As White_Theme_Sample.MButton
    Friend WithEvents saveunder As System.Windows.Forms.TextBox
    Friend WithEvents MTheme1 As White_Theme_Sample.MTheme

End Class
