' Keeps the pictures on this form in step with its secondary weapon, perk and lethal lists. Each
' SelectedIndexChanged handler compares the chosen item's text with fixed strings and loads the
' matching image from My.Resources into a picture box. Choosing a machine pistol or handgun also
' rebuilds the SecPerk attachment list for that weapon and preselects "Finish". That selection
' then runs SecPerk's own handler, which redraws ImgSecAuf. The launcher, perk and lethal handlers
' swap only their own picture, and each branch runs only when the item text matches its string
' exactly.
Partial Public Class Team2Classe1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every branch refills SecPerk with the same seven entries, so the four pistols differ only in
    ''' the picture they load. Clear comes before the Adds so that a second choice does not append
    ''' to the first list. An item that matches no branch leaves both ImgSec and SecPerk as they
    ''' were.
    ''' </summary>
    Private Sub MachinePistols_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MachinePistols.SelectedIndexChanged

        If MachinePistols.SelectedItem = "FMG9" Then
            ImgSec.Image = My.Resources.fmg9
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Silencer")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.Items.Add("Red Dot Sight")
            SecPerk.Items.Add("Holographic Sight")
            SecPerk.Items.Add("Extended Mags")
            ' Clear left SecPerk with no selection, so selecting index 0 here changes its index
            ' and runs SecPerk_SelectedIndexChanged. That clears any attachment picture left over
            ' from the previous weapon.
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
    ''' Handguns get one of two lists. The USP, P99 and Five-Seven get five entries, including
    ''' Silencer and Extended Mags, while the MP412, .44 Magnum and Desert Eagle get only Finish,
    ''' Akimbo and Tactical Knife. For example, moving from the P99 with Silencer chosen to the
    ''' Desert Eagle drops Silencer from the list, reselects Finish and blanks ImgSecAuf.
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
    ''' Only ImgSec changes here. SecPerk is neither cleared nor refilled, so the list and ImgSecAuf
    ''' picture from the last machine pistol or handgun choice stay on screen.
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
    ''' Unlike SecPerk's handler, the perk and lethal handlers do not blank their picture first. A
    ''' selection that matches no branch, including no selection at all, which compares unequal to
    ''' every string, keeps the previous image.
    ''' </summary>
    Private Sub ListPerk1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPerk1.SelectedIndexChanged

        If ListPerk1.SelectedItem = "Recon" Then
            ImgPerk1.Image = My.Resources.recon
        End If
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
            ' The item text is what the comparison matches, while the resource property name is
            ' separate and spelled differently. Renaming one does not rename the other.
            ImgPerk1.Image = My.Resources.scavanger
        End If

    End Sub

    Private Sub ListPerk2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPerk2.SelectedIndexChanged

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

    Private Sub ListPerk3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPerk3.SelectedIndexChanged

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
    ''' Six lethal items map one-to-one to ImgLet images. The branches are separate Ifs rather than
    ''' ElseIf, so every comparison runs even after a match, and only one can succeed because the
    ''' item strings are distinct.
    ''' </summary>
    Private Sub ListLet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListLet.SelectedIndexChanged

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
    ''' "Finish" and "Tactical Knife" have no branch here, so selecting either one leaves ImgSecAuf
    ''' empty. The sidearm handlers set "Finish" after every refill, and that selection lands here
    ''' too.
    ''' </summary>
    Private Sub SecPerk_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecPerk.SelectedIndexChanged
        ' Blanking before the checks means that any item without a branch shows no attachment
        ' picture rather than the one from the previous choice.
        ImgSecAuf.Image = Nothing

        ' Red Dot Sight and Holographic Sight are added only by the machine pistol handler, so
        ' these two branches can fire only after a machine pistol choice. Akimbo is in every list
        ' either handler builds.
        If SecPerk.SelectedItem = "Red Dot Sight" Then
            ImgSecAuf.Image = My.Resources.reddot
        End If
        ' Silencer and Extended Mags come from the machine pistol list or the five-entry handgun
        ' list. The three-entry handgun list never offers them, so after choosing the MP412, .44
        ' Magnum or Desert Eagle these branches cannot fire.
        If SecPerk.SelectedItem = "Silencer" Then
            ImgSecAuf.Image = My.Resources.Silencer
        End If
        If SecPerk.SelectedItem = "Holographic Sight" Then
            ImgSecAuf.Image = My.Resources.Holographic
        End If
        If SecPerk.SelectedItem = "Extended Mags" Then
            ImgSecAuf.Image = My.Resources.Mags
        End If
        If SecPerk.SelectedItem = "Akimbo" Then
            ImgSecAuf.Image = My.Resources.Akimbo
        End If


    End Sub
End Class
