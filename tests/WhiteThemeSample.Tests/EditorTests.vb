''' <summary>
''' Drives each class editor the way a user would and checks what it writes into a fresh copy of the
''' sample recipe. OpenEditor picks the copy with ChooseFile, presses the editor's button on the
''' main window and finds the editor form. Pick, List and HasPictures then work on the editor's
''' named controls. Save presses the save button and expects one "Settings Saved" box. Holds then
''' compares the file, line by line, with the snapshot taken before the editor opened. An expected
''' line is the block start from Editors plus a fixed offset, so one set of offsets serves all ten
''' editors.
''' </summary>
Module EditorTests

    ' Each editor: the button that opens it on the main window and the first line of its block.
    Private ReadOnly Editors As (Button As String, Kind As Type, Block As Integer)() = {
        ("MButton3", GetType(Team1Classe1), 180), ("MButton4", GetType(Team1Classe2), 215),
        ("MButton5", GetType(Team1Classe3), 250), ("MButton6", GetType(Team1Classe4), 285),
        ("MButton7", GetType(Team1Classe5), 320), ("MButton12", GetType(Team2Classe1), 390),
        ("MButton11", GetType(Team2Classe2), 425), ("MButton10", GetType(Team2Classe3), 460),
        ("MButton9", GetType(Team2Classe4), 495), ("MButton8", GetType(Team2Classe5), 530)}

    ''' <summary>
    ''' Every expected line is this prefix followed by the text in Holds' map, for either team:
    ''' "deathstreak specialty_revenge" must read "gameOpt
    ''' defaultClasses.allies.[0].class.deathstreak specialty_revenge" in the file.
    ''' </summary>
    Private Const Key As String = "gameOpt defaultClasses.allies.[0].class."

    ' Opens the editor as a user does: picks Recipe with "..." and presses the editor's button.
    Private Function OpenEditor(ByVal Button As String, ByVal Kind As Type, ByVal Recipe As String) As Form
        ' The path chosen here ends in ".dsr", so the editor button opens the editor instead of
        ' showing the warning.
        ChooseFile(Recipe)
        Press(Forms.Form1.Controls(Button))
        ' OpenForm returns the first visible form of exactly this type, so an editor of the same
        ' type left open would be found instead; this is why the loops below close each editor
        ' before the next round.
        Dim Editor As Form = OpenForm(Kind)
        Check(Editor IsNot Nothing, Button & " opens " & Kind.Name)
        Return Editor
    End Function

    Private Function List(ByVal Editor As Form, ByVal Name As String) As ComboBox
        ' A name that is not on the form gives Nothing, and the caller's next member access
        ' throws, which the runner reports as a failure.
        Return CType(Editor.Controls(Name), ComboBox)
    End Function

    Private Sub Pick(ByVal Editor As Form, ByVal Name As String, ByVal Item As String)
        ' Checking Items first makes a missing item fail with a message naming the list and the
        ' item; Pump then lets what the selection queued run before the next step reads other
        ' lists.
        Check(List(Editor, Name).Items.Contains(Item), Name & " offers " & Item)
        List(Editor, Name).SelectedItem = Item
        Pump()
    End Sub

    Private Sub HasPictures(ByVal Editor As Form, ParamArray Names As String())
        For Each Name As String In Names
            ' Any image passes; which picture is shown is not checked.
            Check(CType(Editor.Controls(Name), PictureBox).Image IsNot Nothing, Editor.Name & " shows a picture in " & Name)
        Next
    End Sub

    Private Sub Save(ByVal Editor As Form)
        ' SequenceEqual requires exactly one message box, with this text, while the save runs.
        Check(Messages(Sub() Press(Editor.Controls("MButton2"))).SequenceEqual({"Settings Saved"}), "Save confirms")
    End Sub

    ' Checks that Recipe holds Before with only the lines in Written (line number, text after Key) replaced.
    Private Sub Holds(ByVal Recipe As String, ByVal Before As String(), ByVal Written As Dictionary(Of Integer, String), ByVal Who As String)
        ' A save that added or dropped a line fails on the count before any line is compared.
        Dim After As String() = File.ReadAllLines(Recipe)
        Check(After.Length = Before.Length, Who & " keeps the number of lines")
        For Line As Integer = 1 To Before.Length
            ' Lines are counted from 1, like the block numbers, so line L is After(L - 1); with
            ' the entry {180, text}, After(179) must equal Key & text and every other line must
            ' equal Before.
            Dim Wanted As String = If(Written.ContainsKey(Line), Key & Written(Line), Before(Line - 1))
            Check(After(Line - 1) = Wanted, Who & " line " & Line & " is '" & After(Line - 1) & "', not '" & Wanted & "'")
        Next
    End Sub

    ' Every editor shows lists and pictures for the choices and saves each on its line.
    Public Sub EachEditorSavesEveryChoiceOnItsLine()
        For Each Editor In Editors
            ' Each editor gets its own copy and snapshot, so an earlier editor's save never shows
            ' in a later comparison.
            Dim Recipe As String = SampleCopy()
            Dim Before As String() = File.ReadAllLines(Recipe)
            Dim Window As Form = OpenEditor(Editor.Button, Editor.Kind, Recipe)
            Pick(Window, "ListPrim", "Sub Machine Guns")
            Check(List(Window, "SuBMA").Visible AndAlso Not List(Window, "Assault").Visible AndAlso Not List(Window, "Sniper").Visible, "the category shows its weapon list only")
            ' Emptying the attachment list first means the count check below passes only if
            ' picking the weapon fills it again.
            List(Window, "PriPerk1").Items.Clear()
            Pick(Window, "SuBMA", "MP7")
            Check(List(Window, "PriPerk1").Items.Count > 0 AndAlso List(Window, "PriFertig").Items.Count > 0, "the weapon refills attachments and proficiencies")
            Pick(Window, "PriPerk1", "Red Dot Sight")
            Pick(Window, "PriPerk2", "Extended Mags")
            ' After Red Dot Sight, the test switches the first attachment to Silencer and expects
            ' the second list to offer Red Dot Sight again and no longer offer Silencer.
            Pick(Window, "PriPerk1", "Silencer")
            Check(List(Window, "PriPerk2").Items.Contains("Red Dot Sight") AndAlso Not List(Window, "PriPerk2").Items.Contains("Silencer"), "a new first attachment gives back the sights")
            Pick(Window, "PriFertig", "Attachment")
            Pick(Window, "PriFertig", "Finish")
            Check(Not List(Window, "PriPerk2").Visible, Editor.Kind.Name & " hides the second attachment for Finish")
            ' The expected map has no entry for the proficiency, so Holds requires every line not
            ' listed to equal the snapshot.
            Pick(Window, "PriFertig", "Kick")
            Pick(Window, "ListPerk1", "Blind Eye")
            Pick(Window, "ListPerk2", "Hardline")
            Pick(Window, "ListPerk3", "Sitrep")
            Pick(Window, "ListLet", "Semtex")
            Pick(Window, "ListTac", "Scrambler")
            Pick(Window, "ListDeath", "Revenge")
            Pick(Window, "ListSecin", "Hand Guns")
            Pick(Window, "HandGun", "P99")
            Pick(Window, "SecPerk", "Extended Mags")
            HasPictures(Window, "ImgPri", "ImgAuf", "ImgFert", "ImgPerk1", "ImgPerk2", "ImgPerk3", "ImgLet", "ImgTac", "ImgDeath", "ImgSec")
            Save(Window)
            Dim B As Integer = Editor.Block
            ' For Team1Classe1 (block 180) these are: deathstreak 180, Semtex 186, perks 187 to
            ' 189 (Sitrep as specialty_detectexplosive), Scrambler 191, primary attachments 199
            ' and 200, MP7 204, secondary attachment 205, P99 210.
            Holds(Recipe, Before, New Dictionary(Of Integer, String) From {
                {B, "deathstreak specialty_revenge"}, {B + 6, "perks.[0] semtex_mp"}, {B + 7, "perks.[1] specialty_blindeye"},
                {B + 8, "perks.[2] specialty_hardline"}, {B + 9, "perks.[3] specialty_detectexplosive"},
                {B + 11, "perks.[6] specialty_scrambler"}, {B + 19, "weaponSetups.[0].attachment.[0] silencer"},
                {B + 20, "weaponSetups.[0].attachment.[1] xmags"}, {B + 24, "weaponSetups.[0].weapon iw5_mp7"},
                {B + 25, "weaponSetups.[1].attachment.[0] xmags"}, {B + 30, "weaponSetups.[1].weapon iw5_p99"}}, Editor.Kind.Name)
            Press(Window.Controls("MButton1"))
            Check(Window.IsDisposed, "X closes " & Editor.Kind.Name)
        Next
    End Sub

    Public Sub SaveWithNothingChosenWritesNothingAndStillConfirms()
        Dim Recipe As String = SampleCopy()
        Dim Before As String() = File.ReadAllLines(Recipe)
        ' An empty map makes Holds require the file to match the snapshot line for line, while
        ' Save still requires the confirmation box.
        Save(OpenEditor("MButton4", GetType(Team1Classe2), Recipe))
        Holds(Recipe, Before, New Dictionary(Of Integer, String), "Team1Classe2")
    End Sub

    Public Sub RiotShieldHidesEveryWeaponList()
        Dim Window As Form = OpenEditor("MButton3", GetType(Team1Classe1), SampleCopy())
        ' A weapon list is shown first, so Riot Shield must hide a list that was visible as well
        ' as the other four.
        Pick(Window, "ListPrim", "Assault Rifles")
        Pick(Window, "ListPrim", "Riot Shield")
        For Each Name As String In {"Assault", "SuBMA", "lightMa", "Sniper", "Shoutgun"}
            Check(Not List(Window, Name).Visible, Name & " is hidden")
        Next
    End Sub

    Public Sub LaunchersHideTheSecondaryAttachmentList()
        Dim Window As Form = OpenEditor("MButton3", GetType(Team1Classe1), SampleCopy())
        ' Hand Guns makes SecPerk visible first, so the later check proves that Launchers hides a
        ' visible list.
        Pick(Window, "ListSecin", "Hand Guns")
        Check(List(Window, "SecPerk").Visible, "hand guns show the attachment list")
        Pick(Window, "ListSecin", "Launchers")
        Check(Not List(Window, "SecPerk").Visible AndAlso List(Window, "Launchers").Visible AndAlso Not List(Window, "HandGun").Visible, "launchers hide it")
    End Sub

    ' The deathstreak of Team1Classe3 on its block's first line, MODELL1887 as iw5_1887, and
    ' "Holographic Sight" offered and saved for machine pistols.
    Public Sub DeathstreakShotgunIdAndPistolSightGoOnTheirLines()
        Dim Recipe As String = SampleCopy()
        ' Every SampleCopy copies the same sample file, so this one snapshot also serves the fresh
        ' copies made below.
        Dim Before As String() = File.ReadAllLines(Recipe)
        Dim Window As Form = OpenEditor("MButton5", GetType(Team1Classe3), Recipe)
        Pick(Window, "ListDeath", "Juiced")
        Save(Window)
        Holds(Recipe, Before, New Dictionary(Of Integer, String) From {{Editors(2).Block, "deathstreak specialty_juiced"}}, "Team1Classe3")
        Window.Close()

        For Each Editor In {Editors(2), Editors(7)}
            Recipe = SampleCopy()
            Window = OpenEditor(Editor.Button, Editor.Kind, Recipe)
            Pick(Window, "ListPrim", "Shoutguns")
            Pick(Window, "Shoutgun", "MODELL1887")
            Save(Window)
            Holds(Recipe, Before, New Dictionary(Of Integer, String) From {{Editor.Block + 24, "weaponSetups.[0].weapon iw5_1887"}}, Editor.Kind.Name)
            ' Editors(7) opens again in the next loop, so this window must be gone before OpenForm
            ' looks for it.
            Window.Close()
        Next

        For Each Editor In {Editors(0), Editors(7), Editors(8)}
            Recipe = SampleCopy()
            Window = OpenEditor(Editor.Button, Editor.Kind, Recipe)
            Pick(Window, "ListSecin", "Machine Pistols")
            Pick(Window, "MachinePistols", "MP9")
            Pick(Window, "SecPerk", "Holographic Sight")
            HasPictures(Window, "ImgSecAuf")
            Save(Window)
            Holds(Recipe, Before, New Dictionary(Of Integer, String) From {
                {Editor.Block + 25, "weaponSetups.[1].attachment.[0] eotech"}, {Editor.Block + 30, "weaponSetups.[1].weapon iw5_mp9"}}, Editor.Kind.Name)
            Window.Close()
        Next
    End Sub

    ' L86LSW, L118A and Rapid Fire are saved under the game's ids, and a light machine gun or
    ' sniper rifle preselects the Stability proficiency.
    Public Sub EachEditorSavesTheGameIdsOfItsWeapons()
        For Each Editor In Editors
            Dim Recipe As String = SampleCopy()
            Dim Before As String() = File.ReadAllLines(Recipe)
            Dim Window As Form = OpenEditor(Editor.Button, Editor.Kind, Recipe)
            Dim B As Integer = Editor.Block
            Pick(Window, "ListPrim", "Light Machine Guns")
            Pick(Window, "lightMa", "L86LSW")
            ' Stability must already be selected by the weapon pick alone, before any Pick on
            ' PriFertig.
            Check(List(Window, "PriFertig").SelectedItem = "Stability", Editor.Kind.Name & " preselects Stability for a light machine gun")
            Pick(Window, "PriPerk1", "Rapid Fire")
            Save(Window)
            Holds(Recipe, Before, New Dictionary(Of Integer, String) From {
                {B + 19, "weaponSetups.[0].attachment.[0] rof"}, {B + 24, "weaponSetups.[0].weapon iw5_sa80"}}, Editor.Kind.Name)
            ' The window stays open and the second save is compared with the first snapshot, so
            ' rof must stay on B + 19 while B + 24 becomes iw5_l96a1 (199 and 204 for block 180).
            Pick(Window, "ListPrim", "Sniper Rifles")
            Pick(Window, "Sniper", "L118A")
            Check(List(Window, "PriFertig").SelectedItem = "Stability", Editor.Kind.Name & " preselects Stability for a sniper rifle")
            Save(Window)
            Holds(Recipe, Before, New Dictionary(Of Integer, String) From {
                {B + 19, "weaponSetups.[0].attachment.[0] rof"}, {B + 24, "weaponSetups.[0].weapon iw5_l96a1"}}, Editor.Kind.Name)
            Window.Close()
        Next
    End Sub

    ' ChangeLine replaces the last line of a file too.
    Public Sub TheLastLineOfTheFileIsReplaced()
        For Each Editor In Editors
            Dim Recipe As String = SampleCopy()
            Dim Before As String() = File.ReadAllLines(Recipe).Take(Editor.Block).ToArray()
            File.WriteAllLines(Recipe, Before)
            Dim Window As Form = OpenEditor(Editor.Button, Editor.Kind, Recipe)
            Pick(Window, "ListDeath", "Final Stand")
            Save(Window)
            ' Holds also compares the line count, so a save that appends a line instead of
            ' replacing the last one fails.
            Holds(Recipe, Before, New Dictionary(Of Integer, String) From {{Editor.Block, "deathstreak specialty_finalstand"}}, Editor.Kind.Name)
            Window.Close()
        Next
    End Sub

End Module
