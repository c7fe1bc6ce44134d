<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Team1Classe4
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents MTheme1 As White_Theme_Sample.MTheme
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ListPrim As System.Windows.Forms.ComboBox
    Friend WithEvents Shoutgun As System.Windows.Forms.ComboBox
    Friend WithEvents Sniper As System.Windows.Forms.ComboBox
    Friend WithEvents lightMa As System.Windows.Forms.ComboBox
    Friend WithEvents SuBMA As System.Windows.Forms.ComboBox
    Friend WithEvents Assault As System.Windows.Forms.ComboBox
    Friend WithEvents PriFertig As System.Windows.Forms.ComboBox
    Friend WithEvents PriPerk1 As System.Windows.Forms.ComboBox
    Friend WithEvents PriPerk2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListSecin As System.Windows.Forms.ComboBox
    Friend WithEvents HandGun As System.Windows.Forms.ComboBox
    Friend WithEvents MachinePistols As System.Windows.Forms.ComboBox
    Friend WithEvents Launchers As System.Windows.Forms.ComboBox
    Friend WithEvents SecPerk As System.Windows.Forms.ComboBox
    Friend WithEvents ImgSec As System.Windows.Forms.PictureBox
    Friend WithEvents ImgPri As System.Windows.Forms.PictureBox
    Friend WithEvents ImgLet As System.Windows.Forms.PictureBox
    Friend WithEvents ImgPerk1 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgPerk2 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgPerk3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListPerk1 As System.Windows.Forms.ComboBox
    Friend WithEvents ListPerk2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ListPerk3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ListLet As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ImgTac As System.Windows.Forms.PictureBox
    Friend WithEvents ImgFert As System.Windows.Forms.PictureBox
    Friend WithEvents ImgAuf As System.Windows.Forms.PictureBox
    Friend WithEvents ImgSecAuf As System.Windows.Forms.PictureBox
    Friend WithEvents ImgAuf2 As System.Windows.Forms.PictureBox
    Friend WithEvents ListTac As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ListDeath As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ImgDeath As System.Windows.Forms.PictureBox
    Friend WithEvents MButton1 As White_Theme_Sample.MButton
    Friend WithEvents MButton2 As White_Theme_Sample.MButton
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
End Class
