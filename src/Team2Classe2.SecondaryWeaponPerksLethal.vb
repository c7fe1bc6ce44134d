' Event handlers for a loadout form that keep preview pictures in step with list selections for
' the secondary weapon, its attachment, three perk slots and a lethal item. Each handler compares
' the chosen item's text against fixed strings and assigns a matching picture. Machine pistol and
' handgun choices also refill SecPerk with the attachments that weapon allows and preselect
' "Finish", which in turn drives SecPerk's handler. ImgSec is written by three handlers, so
' whichever of MachinePistols, HandGun or Launchers changed last decides the weapon picture. When
' no branch matches, including when nothing is selected, the previous picture stays.
Partial Public Class Team2Classe2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every branch here builds the same seven attachments in the same order and differs only in
    ''' the picture, so a new machine pistol needs its own full block with its exact list text.
    ''' </summary>
    Private Sub MachinePistols_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MachinePistols.SelectedIndexChanged
        'FMG9 Auswahl
        If MachinePistols.SelectedItem = "FMG9" Then 'FMG9
            ImgSec.Image = My.Resources.Resources.fmg9
            ' Clearing before adding is required; without it each weapon change would append
            ' another seven entries to the list left by the previous weapon.
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Silencer")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.Items.Add("Red Dot Sight")
            SecPerk.Items.Add("Holographic Sight")
            SecPerk.Items.Add("Extended Mags")
            ' Preselecting "Finish" moves SecPerk off any attachment kept from the previous
            ' weapon, so its handler resets ImgSecAuf instead of leaving a stale attachment
            ' picture.
            SecPerk.SelectedItem = "Finish"
        End If

        'MP9
        If MachinePistols.SelectedItem = "MP9" Then
            ImgSec.Image = My.Resources.Resources.mp9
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

        'Skorpion
        If MachinePistols.SelectedItem = "Skorpion" Then
            ImgSec.Image = My.Resources.Resources.skorpion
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

        'GLOCK
        If MachinePistols.SelectedItem = "G18" Then
            ImgSec.Image = My.Resources.Resources.g18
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
    ''' Handguns fall into two attachment sets: USP, P99 and Five-Seven get five entries with no
    ''' sights, while MP412, .44 Magnum and Desert Eagle get only Finish, Akimbo and Tactical Knife.
    ''' </summary>
    Private Sub HandGun_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HandGun.SelectedIndexChanged
        'USP
        If HandGun.SelectedItem = "USP .45 Taktik" Then
            ImgSec.Image = My.Resources.Resources.usp
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Silencer")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.Items.Add("Extended Mags")
            SecPerk.SelectedItem = "Finish"
        End If

        'p99
        If HandGun.SelectedItem = "P99" Then
            ImgSec.Image = My.Resources.Resources.p99
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Silencer")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.Items.Add("Extended Mags")
            SecPerk.SelectedItem = "Finish"
        End If

        'MP412REX
        If HandGun.SelectedItem = "MP412" Then
            ' Only three entries are offered, so Silencer and Extended Mags cannot be picked for
            ' this weapon from SecPerk.
            ImgSec.Image = My.Resources.Resources.mp412rex
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.SelectedItem = "Finish"
        End If

        'Taurus Magnum
        If HandGun.SelectedItem = ".44 Magnum" Then
            ' Same three-entry list as the MP412 branch above; keep the two in step if either
            ' changes.
            ImgSec.Image = My.Resources.Resources.magnum
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.SelectedItem = "Finish"
        End If

        'Five Seven
        If HandGun.SelectedItem = "Five-Seven" Then
            ' Same five-entry set as USP and P99.
            ImgSec.Image = My.Resources.Resources.fiveseven
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Silencer")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.Items.Add("Extended Mags")
            SecPerk.SelectedItem = "Finish"
        End If

        'Deagle
        If HandGun.SelectedItem = "Desert Eagle" Then
            ' Same three-entry list as the MP412 and .44 Magnum branches.
            ImgSec.Image = My.Resources.Resources.desert
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.SelectedItem = "Finish"
        End If
    End Sub

    ''' <summary>
    ''' Launchers only swap ImgSec; SecPerk and ImgSecAuf are not touched, so the attachment list
    ''' and picture from the last chosen pistol stay visible.
    ''' </summary>
    Private Sub Launchers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Launchers.SelectedIndexChanged
        ' The comparison text must match the item text in the list exactly; a mismatch leaves the
        ' previous picture in place.
        If Launchers.SelectedItem = "SMAW" Then
            ImgSec.Image = My.Resources.Resources.smaw
        End If
        If Launchers.SelectedItem = "Javelin" Then
            ImgSec.Image = My.Resources.Resources.javelin
        End If
        If Launchers.SelectedItem = "Stinger" Then
            ImgSec.Image = My.Resources.Resources.stinger
        End If
        If Launchers.SelectedItem = "XM25" Then
            ImgSec.Image = My.Resources.Resources.xm25
        End If
        If Launchers.SelectedItem = "M320 GLM" Then
            ImgSec.Image = My.Resources.Resources.m320
        End If
        If Launchers.SelectedItem = "RPG-7" Then
            ImgSec.Image = My.Resources.Resources.rpg
        End If
    End Sub

    ''' <summary>
    ''' Each perk slot writes only its own picture box. The item text maps to a named resource by
    ''' hand, not by deriving one from the other, so renaming an item in the list also needs this
    ''' string changed.
    ''' </summary>
    Private Sub ListPerk1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPerk1.SelectedIndexChanged
        If ListPerk1.SelectedItem = "Recon" Then
            ImgPerk1.Image = My.Resources.Resources.recon
        End If
        ' The string is kept exactly as the list entry is spelled, "Slight of Hand", and maps to
        ' the resource finger.
        If ListPerk1.SelectedItem = "Slight of Hand" Then
            ImgPerk1.Image = My.Resources.Resources.finger
        End If
        If ListPerk1.SelectedItem = "Blind Eye" Then
            ImgPerk1.Image = My.Resources.Resources.blind
        End If
        If ListPerk1.SelectedItem = "Extreme Conditioning" Then
            ImgPerk1.Image = My.Resources.Resources.extrem
        End If
        If ListPerk1.SelectedItem = "Scavenger" Then
            ImgPerk1.Image = My.Resources.Resources.scavanger
        End If
    End Sub

    ''' <summary>
    ''' Second perk slot, five choices, each tied to its own resource; for example choosing
    ''' "Hardline" shows the hardliner picture in ImgPerk2.
    ''' </summary>
    Private Sub ListPerk2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPerk2.SelectedIndexChanged
        If ListPerk2.SelectedItem = "Quickdraw" Then
            ImgPerk2.Image = My.Resources.Resources.quickdra
        End If
        If ListPerk2.SelectedItem = "Blast Shield" Then
            ImgPerk2.Image = My.Resources.Resources.blastsh
        End If
        If ListPerk2.SelectedItem = "Hardline" Then
            ImgPerk2.Image = My.Resources.Resources.hardliner
        End If
        If ListPerk2.SelectedItem = "Assassin" Then
            ImgPerk2.Image = My.Resources.Resources.assassin
        End If
        If ListPerk2.SelectedItem = "Overkill" Then
            ImgPerk2.Image = My.Resources.Resources.overkill
        End If
    End Sub

    ''' <summary>
    ''' Third perk slot; "Dead Silence" maps to the resource totenstille, so the label and resource
    ''' name do not match.
    ''' </summary>
    Private Sub ListPerk3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPerk3.SelectedIndexChanged
        If ListPerk3.SelectedItem = "Marksman" Then
            ImgPerk3.Image = My.Resources.Resources.marksman
        End If
        If ListPerk3.SelectedItem = "Stalker" Then
            ImgPerk3.Image = My.Resources.Resources.stalker
        End If
        If ListPerk3.SelectedItem = "Sitrep" Then
            ImgPerk3.Image = My.Resources.Resources.sitrep
        End If
        If ListPerk3.SelectedItem = "Steady Aim" Then
            ImgPerk3.Image = My.Resources.Resources.steadyaim
        End If
        If ListPerk3.SelectedItem = "Dead Silence" Then
            ImgPerk3.Image = My.Resources.Resources.totenstille
        End If
    End Sub

    ''' <summary>
    ''' Lethal equipment picks one of six pictures for ImgLet; an unlisted item keeps whatever
    ''' ImgLet showed before.
    ''' </summary>
    Private Sub ListLet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListLet.SelectedIndexChanged
        If ListLet.SelectedItem = "Frag" Then
            ImgLet.Image = My.Resources.Resources.frag
        End If

        If ListLet.SelectedItem = "Semtex" Then
            ImgLet.Image = My.Resources.Resources.Semtex
        End If

        If ListLet.SelectedItem = "Throwing Knife" Then
            ImgLet.Image = My.Resources.Resources.Throwing_Knife
        End If

        If ListLet.SelectedItem = "Bouncing Betty" Then
            ImgLet.Image = My.Resources.Resources.Bouncing_Betty
        End If

        If ListLet.SelectedItem = "Claymore" Then
            ImgLet.Image = My.Resources.Resources.Claymore
        End If

        If ListLet.SelectedItem = "C4" Then
            ImgLet.Image = My.Resources.Resources.C4
        End If


    End Sub

    ''' <summary>
    ''' Only five attachments have a picture. "Finish" and "Tactical Knife" match no branch, so
    ''' choosing either leaves ImgSecAuf empty. This handler also runs
    ''' when a weapon handler selects "Finish".
    ''' </summary>
    Private Sub SecPerk_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecPerk.SelectedIndexChanged
        ' Clearing first is needed because the branches below only assign. Without it, moving from
        ' "Silencer" to "Tactical Knife" would keep the silencer picture.
        ImgSecAuf.Image = Nothing
        ' At most one branch can match, since each compares the same selected text against a
        ' different string.
        If SecPerk.SelectedItem = "Red Dot Sight" Then
            ImgSecAuf.Image = My.Resources.Resources.reddot
        End If

        If SecPerk.SelectedItem = "Silencer" Then
            ImgSecAuf.Image = My.Resources.Resources.Silencer
        End If

        If SecPerk.SelectedItem = "Holographic Sight" Then
            ImgSecAuf.Image = My.Resources.Resources.Holographic
        End If

        If SecPerk.SelectedItem = "Extended Mags" Then
            ImgSecAuf.Image = My.Resources.Resources.Mags
        End If

        ' "Akimbo" appears in every list the pistol handlers build, so this picture is reachable
        ' for all ten pistols.
        If SecPerk.SelectedItem = "Akimbo" Then
            ImgSecAuf.Image = My.Resources.Resources.Akimbo
        End If

    End Sub

End Class
