' Keeps the loadout form's pictures in step with its lists. Each SelectedIndexChanged handler
' compares the chosen item's text against fixed strings and loads the matching image from
' My.Resources into one picture box. The machine pistol and handgun handlers also rebuild SecPerk
' with the attachments that weapon allows and then select "Finish", which raises SecPerk's own
' handler so ImgSecAuf is refreshed for the new list. ImgSec is shared by the machine pistol,
' handgun and launcher lists, so whichever of them changed last decides that picture. The perk and
' lethal lists each write only to their own picture box.
Partial Public Class Team2Classe4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each weapon is tested by its own If rather than ElseIf, so every test runs, and a text that
    ''' matches none leaves ImgSec and SecPerk as they were. All four machine pistols get the same
    ''' seven entries, and only this list offers the two sights. For example, choosing "MP9" shows
    ''' mp9 and fills SecPerk with Finish plus six attachments.
    ''' </summary>
    Private Sub MachinePistols_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MachinePistols.SelectedIndexChanged 'Sekundärwaffen Bilder, Sekundärperks(für verschiedene Waffen)
        If MachinePistols.SelectedItem = "FMG9" Then
            ImgSec.Image = My.Resources.fmg9
            ' Clearing before adding keeps the list from growing on each weapon change. Without
            ' it, switching from FMG9 to MP9 would leave fourteen entries, each attachment twice.
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Silencer")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.Items.Add("Red Dot Sight")
            SecPerk.Items.Add("Holographic Sight")
            SecPerk.Items.Add("Extended Mags")
            ' "Finish" is selected only after the Add calls so that it can be found in Items.
            ' SecPerk's handler has no branch for "Finish", so ImgSecAuf is left empty.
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
    ''' Handguns fall into two groups. USP .45 Taktik, P99 and Five-Seven get five entries,
    ''' including Silencer and Extended Mags. MP412, .44 Magnum and Desert Eagle get only Finish,
    ''' Akimbo and Tactical Knife. No handgun offers a sight, so only Silencer, Extended Mags or
    ''' Akimbo can show an attachment picture for them.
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
            ' The resource name differs from the item text here, as with magnum and desert below,
            ' so a rename on either side must be matched by hand.
            ImgSec.Image = My.Resources.mp412rex
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            ' Going from a USP to the MP412 drops Silencer and Extended Mags from SecPerk, and the
            ' selection falls back to Finish.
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
    ''' Launchers only swap ImgSec. SecPerk and ImgSecAuf keep whatever the last machine pistol or
    ''' handgun selection put there.
    ''' </summary>
    Private Sub Launchers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Launchers.SelectedIndexChanged 'Sekundärwaffen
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
    ''' Item texts must match these strings exactly, for example "Slight of Hand" as written. A
    ''' selection with no matching branch keeps the previous picture, because nothing clears
    ''' ImgPerk1 first.
    ''' </summary>
    Private Sub ListPerk1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPerk1.SelectedIndexChanged 'Perk Bilder für Perk 1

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
            ImgPerk1.Image = My.Resources.scavanger
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as ListPerk1, writing only to ImgPerk2. The resource names (quickdra, blastsh,
    ''' hardliner) differ from the item texts, so both must be kept in step.
    ''' </summary>
    Private Sub ListPerk2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPerk2.SelectedIndexChanged  'Perk Bilder für Perk 2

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
    ''' Same pattern, writing only to ImgPerk3. "Dead Silence" loads the totenstille resource, so
    ''' the item text and the resource name cannot be matched by name alone.
    ''' </summary>
    Private Sub ListPerk3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPerk3.SelectedIndexChanged 'Perk Bilder für Perk 3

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
    ''' Lethal equipment pictures go to ImgLet. Nothing resets ImgLet, so an unlisted item keeps the
    ''' last lethal picture shown.
    ''' </summary>
    Private Sub ListLet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListLet.SelectedIndexChanged 'Bonus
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
    ''' Only Red Dot Sight, Silencer, the holographic sight, Extended Mags and Akimbo have pictures
    ''' here; Finish and Tactical Knife match no branch and leave ImgSecAuf empty.
    ''' </summary>
    Private Sub SecPerk_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecPerk.SelectedIndexChanged
        ' Clearing first is what makes Finish, Tactical Knife or an empty selection show no
        ' picture. Without it, the previous attachment's image would stay after switching to one
        ' of them, or after a weapon change selects Finish.
        ImgSecAuf.Image = Nothing
        ' The item texts are distinct, so at most one branch below assigns the image and their
        ' order does not matter.
        If SecPerk.SelectedItem = "Red Dot Sight" Then
            ImgSecAuf.Image = My.Resources.reddot
        End If
        If SecPerk.SelectedItem = "Silencer" Then
            ImgSecAuf.Image = My.Resources.Silencer
        End If
        ' The spelling must match the item added in the weapon handlers above.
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
