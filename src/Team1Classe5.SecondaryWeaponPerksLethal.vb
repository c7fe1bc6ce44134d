' Shows a resource picture for whatever is chosen in the secondary-weapon, perk and
' lethal-equipment lists. ImgSec is shared by the MachinePistols, HandGun and Launchers handlers,
' so whichever of those lists changed last decides the weapon picture. Choosing a machine pistol
' or handgun also rebuilds SecPerk with the attachments that weapon allows and selects "Finish",
' which runs the SecPerk handler and refreshes ImgSecAuf. Each perk and lethal handler owns one
' picture box and touches nothing else.
Partial Public Class Team1Classe5
    Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Every machine pistol gets the same seven SecPerk entries; only the picture differs. The If
  ''' blocks are separate rather than ElseIf, but the names are distinct, so at most one runs, and
  ''' an item matching no name leaves ImgSec and SecPerk as they were.
  ''' </summary>
  Private Sub MachinePistols_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles MachinePistols.SelectedIndexChanged

    ' SelectedItem is an Object compared to a String with =, so the comparison is late-bound; when
    ' nothing is selected it is Nothing, which matches none of the names.
    If MachinePistols.SelectedItem = "FMG9" Then
      ImgSec.Image = My.Resources.Resources.fmg9
      ' Clearing first keeps the entries of a previously chosen weapon from piling up with the new
      ' ones.
      SecPerk.Items.Clear()
      SecPerk.Items.Add("Finish")
      SecPerk.Items.Add("Silencer")
      SecPerk.Items.Add("Akimbo")
      SecPerk.Items.Add("Tactical Knife")
      SecPerk.Items.Add("Red Dot Sight")
      SecPerk.Items.Add("Holographic Sight")
      SecPerk.Items.Add("Extended Mags")
      ' Setting the selection raises SecPerk.SelectedIndexChanged. That handler has no "Finish"
      ' branch, so ImgSecAuf is left empty.
      SecPerk.SelectedItem = "Finish"
    End If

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
  ''' Handgun attachment lists come in two sizes: USP .45 Taktik, P99 and Five-Seven get five
  ''' entries including Silencer and Extended Mags, while MP412, .44 Magnum and Desert Eagle get
  ''' only Finish, Akimbo and Tactical Knife. No handgun is offered either sight.
  ''' </summary>
  Private Sub HandGun_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles HandGun.SelectedIndexChanged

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

    If HandGun.SelectedItem = "MP412" Then
      ImgSec.Image = My.Resources.Resources.mp412rex
      SecPerk.Items.Clear()
      SecPerk.Items.Add("Finish")
      ' Without Silencer or Extended Mags here, Akimbo is the only entry in this list that gives
      ' ImgSecAuf a picture; Finish and Tactical Knife leave it blank.
      SecPerk.Items.Add("Akimbo")
      SecPerk.Items.Add("Tactical Knife")
      SecPerk.SelectedItem = "Finish"
    End If

    If HandGun.SelectedItem = ".44 Magnum" Then
      ImgSec.Image = My.Resources.Resources.magnum
      SecPerk.Items.Clear()
      SecPerk.Items.Add("Finish")
      SecPerk.Items.Add("Akimbo")
      SecPerk.Items.Add("Tactical Knife")
      SecPerk.SelectedItem = "Finish"
    End If

    If HandGun.SelectedItem = "Five-Seven" Then
      ImgSec.Image = My.Resources.Resources.fiveseven
      SecPerk.Items.Clear()
      SecPerk.Items.Add("Finish")
      SecPerk.Items.Add("Silencer")
      SecPerk.Items.Add("Akimbo")
      SecPerk.Items.Add("Tactical Knife")
      SecPerk.Items.Add("Extended Mags")
      SecPerk.SelectedItem = "Finish"
    End If

    If HandGun.SelectedItem = "Desert Eagle" Then
      ImgSec.Image = My.Resources.Resources.desert
      SecPerk.Items.Clear()
      SecPerk.Items.Add("Finish")
      SecPerk.Items.Add("Akimbo")
      SecPerk.Items.Add("Tactical Knife")
      SecPerk.SelectedItem = "Finish"
    End If

  End Sub

  ''' <summary>
  ''' Launchers only swap the ImgSec picture. SecPerk and ImgSecAuf keep whatever the last machine
  ''' pistol or handgun put there, so switching from FMG9 to SMAW still lists the FMG9 attachments.
  ''' </summary>
  Private Sub Launchers_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Launchers.SelectedIndexChanged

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
  ''' Unlike the SecPerk handler, this one does not clear its picture first, so an item without a
  ''' branch keeps the previous perk's image in ImgPerk1.
  ''' </summary>
  Private Sub ListPerk1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListPerk1.SelectedIndexChanged

    If ListPerk1.SelectedItem = "Recon" Then
      ImgPerk1.Image = My.Resources.Resources.recon
    End If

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
  ''' Same pattern as ListPerk1 but writes only ImgPerk2; an unmatched item leaves the old picture
  ''' in place.
  ''' </summary>
  Private Sub ListPerk2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListPerk2.SelectedIndexChanged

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
  ''' Writes only ImgPerk3 and, as with the other perk lists, never resets it, so the last matched
  ''' perk's picture stays until another name matches.
  ''' </summary>
  Private Sub ListPerk3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListPerk3.SelectedIndexChanged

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
  ''' Six lethal names map one-to-one to pictures in ImgLet; nothing here touches the weapon or perk
  ''' boxes, and an unmatched item leaves ImgLet unchanged.
  ''' </summary>
  Private Sub ListLet_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListLet.SelectedIndexChanged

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
  ''' Only five attachments have a picture. "Finish" and "Tactical Knife" match no branch and leave
  ''' ImgSecAuf empty.
  ''' </summary>
  Private Sub SecPerk_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles SecPerk.SelectedIndexChanged
    ' Resetting up front is what leaves ImgSecAuf blank for unpictured entries; without it the
    ' previous attachment's picture would remain. Going from Silencer to Tactical Knife, for
    ' example, sets the image to Nothing, no branch matches, and the box stays blank.
    ImgSecAuf.Image = Nothing

    ' Red Dot Sight and Holographic Sight appear only in the machine-pistol lists, so these two
    ' branches never run after a handgun is chosen.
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

    ' Akimbo is the one pictured attachment that every machine-pistol and handgun list offers.
    If SecPerk.SelectedItem = "Akimbo" Then
      ImgSecAuf.Image = My.Resources.Resources.Akimbo
    End If

  End Sub

End Class
