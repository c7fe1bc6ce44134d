' Keeps the form's picture boxes in step with its list selections: each SelectedIndexChanged
' handler compares the chosen text against fixed names and loads the matching image from
' My.Resources. The machine pistol and handgun handlers also rebuild SecPerk with the attachments
' that weapon allows and then select "Finish". That selection runs the SecPerk handler, which
' blanks ImgSecAuf. ImgSec is shared by the machine pistol, handgun and launcher lists, so
' whichever of them changed last decides the picture. Names that match no branch leave the picture
' as it was, except in the SecPerk handler, which clears it first.
Partial Public Class Team2Classe5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every machine pistol offers the same seven entries, including the two sights the handguns
    ''' lack, and only the image differs between branches. The Ifs are independent rather than
    ''' ElseIf, but the names are distinct, so at most one branch runs per change.
    ''' </summary>
    Private Sub MachinePistols_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MachinePistols.SelectedIndexChanged
        If MachinePistols.SelectedItem = "FMG9" Then
            ImgSec.Image = My.Resources.fmg9
            ' Clearing first keeps the previous weapon's attachments from piling up; without it a
            ' second pick would append another full set of entries below the old ones.
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Silencer")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.Items.Add("Red Dot Sight")
            SecPerk.Items.Add("Holographic Sight")
            SecPerk.Items.Add("Extended Mags")
            ' This must follow the Adds, because a value can only be selected once it is in the
            ' list. It also runs SecPerk's handler, which has no "Finish" branch, so ImgSecAuf
            ' is left empty.
            SecPerk.SelectedItem = "Finish"
        End If
        If MachinePistols.SelectedItem = "MP9" Then
            ImgSec.Image = My.Resources.mp9
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Silencer")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.Items.Add("Red Dot Sight")
            SecPerk.Items.Add("Holographic Sight")
            SecPerk.Items.Add("Extended Mags")
            SecPerk.SelectedItem = "Finish"
        End If
        If MachinePistols.SelectedItem = "Skorpion" Then
            ImgSec.Image = My.Resources.skorpion
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Silencer")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.Items.Add("Red Dot Sight")
            SecPerk.Items.Add("Holographic Sight")
            SecPerk.Items.Add("Extended Mags")
            SecPerk.SelectedItem = "Finish"
        End If
        If MachinePistols.SelectedItem = "G18" Then
            ImgSec.Image = My.Resources.g18
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Silencer")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.Items.Add("Red Dot Sight")
            SecPerk.Items.Add("Holographic Sight")
            SecPerk.Items.Add("Extended Mags")
            SecPerk.SelectedItem = "Finish"
        End If
    End Sub

    ''' <summary>
    ''' Handguns fall into two groups. USP .45 Taktik, P99 and Five-Seven get five entries (Finish,
    ''' Silencer, Akimbo, Tactical Knife, Extended Mags). MP412, .44 Magnum and Desert Eagle get
    ''' only Finish, Akimbo and Tactical Knife, so Silencer and Extended Mags cannot be chosen for
    ''' them.
    ''' </summary>
    Private Sub HandGun_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HandGun.SelectedIndexChanged
        If HandGun.SelectedItem = "USP .45 Taktik" Then
            ImgSec.Image = My.Resources.usp
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Silencer")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.Items.Add("Extended Mags")
            SecPerk.SelectedItem = "Finish"
        End If
        If HandGun.SelectedItem = "P99" Then
            ImgSec.Image = My.Resources.p99
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Silencer")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.Items.Add("Extended Mags")
            SecPerk.SelectedItem = "Finish"
        End If
        If HandGun.SelectedItem = "MP412" Then
            ' For example, picking MP412 shows its image and leaves SecPerk with three entries. It
            ' selects "Finish" at index 0, and through the SecPerk handler ImgSecAuf is blanked;
            ' picking Akimbo afterwards shows the Akimbo image.
            ImgSec.Image = My.Resources.mp412rex
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.SelectedItem = "Finish"
        End If
        If HandGun.SelectedItem = ".44 Magnum" Then
            ImgSec.Image = My.Resources.magnum
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.SelectedItem = "Finish"
        End If
        If HandGun.SelectedItem = "Five-Seven" Then
            ImgSec.Image = My.Resources.fiveseven
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Silencer")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.Items.Add("Extended Mags")
            SecPerk.SelectedItem = "Finish"
        End If
        If HandGun.SelectedItem = "Desert Eagle" Then
            ImgSec.Image = My.Resources.desert
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.SelectedItem = "Finish"
        End If


    End Sub

    ''' <summary>
    ''' Unlike the pistol handlers, this one only swaps ImgSec. SecPerk keeps whatever entries and
    ''' selection the last pistol or handgun left, and ImgSecAuf keeps its image.
    ''' </summary>
    Private Sub Launchers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Launchers.SelectedIndexChanged
        If Launchers.SelectedItem = "SMAW" Then
            ImgSec.Image = My.Resources.smaw
        End If
        If Launchers.SelectedItem = "Javelin" Then
            ImgSec.Image = My.Resources.javelin
        End If
        If Launchers.SelectedItem = "Stinger" Then
            ImgSec.Image = My.Resources.stinger
        End If
        If Launchers.SelectedItem = "XM25" Then
            ImgSec.Image = My.Resources.xm25
        End If
        If Launchers.SelectedItem = "M320 GLM" Then
            ImgSec.Image = My.Resources.m320
        End If
        If Launchers.SelectedItem = "RPG-7" Then
            ImgSec.Image = My.Resources.rpg
        End If
    End Sub

    ''' <summary>
    ''' The three perk handlers and the lethal handler share one pattern: each name maps to one
    ''' resource. Nothing resets the picture box, so a name outside the list of branches leaves the
    ''' earlier image showing.
    ''' </summary>
    Private Sub ListPerk1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPerk1.SelectedIndexChanged 'Perk1
        If ListPerk1.SelectedItem = "Recon" Then
            ImgPerk1.Image = My.Resources.recon
        End If
        ' The entry in ListPerk1 must carry this exact text, spelling included; a differently
        ' spelled item would match no branch and the old image would stay.
        If ListPerk1.SelectedItem = "Slight of Hand" Then
            ImgPerk1.Image = My.Resources.finger
        End If
        If ListPerk1.SelectedItem = "Blind Eye" Then
            ImgPerk1.Image = My.Resources.blind
        End If
        If ListPerk1.SelectedItem = "Extreme Conditioning" Then
            ImgPerk1.Image = My.Resources.extrem
        End If
        If ListPerk1.SelectedItem = "Scavenger" Then
            ImgPerk1.Image = My.Resources.scavanger
        End If
    End Sub

    Private Sub ListPerk2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPerk2.SelectedIndexChanged 'Perk2
        If ListPerk2.SelectedItem = "Quickdraw" Then
            ImgPerk2.Image = My.Resources.quickdra
        End If
        If ListPerk2.SelectedItem = "Blast Shield" Then
            ImgPerk2.Image = My.Resources.blastsh
        End If
        If ListPerk2.SelectedItem = "Hardline" Then
            ImgPerk2.Image = My.Resources.hardliner
        End If
        If ListPerk2.SelectedItem = "Assassin" Then
            ImgPerk2.Image = My.Resources.assassin
        End If
        If ListPerk2.SelectedItem = "Overkill" Then
            ImgPerk2.Image = My.Resources.overkill
        End If
    End Sub

    ''' <summary>
    ''' The third perk slot uses the same one-name-one-image mapping over five names; ImgPerk3 is
    ''' never cleared here.
    ''' </summary>
    Private Sub ListPerk3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPerk3.SelectedIndexChanged 'Perk3
        If ListPerk3.SelectedItem = "Marksman" Then
            ImgPerk3.Image = My.Resources.marksman
        End If
        If ListPerk3.SelectedItem = "Stalker" Then
            ImgPerk3.Image = My.Resources.stalker
        End If
        If ListPerk3.SelectedItem = "Sitrep" Then
            ImgPerk3.Image = My.Resources.sitrep
        End If
        If ListPerk3.SelectedItem = "Steady Aim" Then
            ImgPerk3.Image = My.Resources.steadyaim
        End If
        If ListPerk3.SelectedItem = "Dead Silence" Then
            ImgPerk3.Image = My.Resources.totenstille
        End If
    End Sub

    ''' <summary>
    ''' Six lethal items each map to one image. ImgLet is not cleared, so any other text keeps the
    ''' previous picture.
    ''' </summary>
    Private Sub ListLet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListLet.SelectedIndexChanged 'Lethal Equipment
        If ListLet.SelectedItem = "Frag" Then
            ImgLet.Image = My.Resources.frag
        End If
        If ListLet.SelectedItem = "Semtex" Then
            ImgLet.Image = My.Resources.Semtex
        End If
        If ListLet.SelectedItem = "Throwing Knife" Then
            ImgLet.Image = My.Resources.Throwing_Knife
        End If
        If ListLet.SelectedItem = "Bouncing Betty" Then
            ImgLet.Image = My.Resources.Bouncing_Betty
        End If
        If ListLet.SelectedItem = "Claymore" Then
            ImgLet.Image = My.Resources.Claymore
        End If
        If ListLet.SelectedItem = "C4" Then
            ImgLet.Image = My.Resources.C4
        End If
    End Sub

    ''' <summary>
    ''' Only five names set an image. "Finish" and "Tactical Knife" leave ImgSecAuf
    ''' empty.
    ''' </summary>
    Private Sub SecPerk_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecPerk.SelectedIndexChanged 'Attachement
        ' Without this reset, switching from an attachment with an image to one without would
        ' leave the old attachment's picture on screen. Every entry that no branch below matches
        ' relies on it.
        ImgSecAuf.Image = Nothing
        ' Red Dot Sight and Holographic Sight are added only by the machine pistol handler, so
        ' these two branches are reached only after a machine pistol is picked.
        If SecPerk.SelectedItem = "Red Dot Sight" Then
            ImgSecAuf.Image = My.Resources.reddot
        End If
        If SecPerk.SelectedItem = "Silencer" Then
            ImgSecAuf.Image = My.Resources.Silencer
        End If
        If SecPerk.SelectedItem = "Holographic Sight" Then
            ImgSecAuf.Image = My.Resources.Holographic
        End If
        ' Extended Mags, like Silencer, is offered for all machine pistols but only for three of
        ' the six handguns, so this image is unreachable for MP412, .44 Magnum and Desert Eagle.
        If SecPerk.SelectedItem = "Extended Mags" Then
            ImgSecAuf.Image = My.Resources.Mags
        End If
        ' Akimbo is added by every pistol and handgun branch, so this image is available whichever
        ' weapon filled SecPerk.
        If SecPerk.SelectedItem = "Akimbo" Then
            ImgSecAuf.Image = My.Resources.Akimbo
        End If
    End Sub

End Class
