' Keeps a form's pictures and dependent lists in step with what the user picks. Choosing a weapon
' in Assault sets the ImgPri picture and rebuilds three lists: PriFertig, PriPerk1 and PriPerk2.
' It then clears each attachment picture whose list lost its selection and copies PriPerk2's new
' entries into priPerk2Items. A later pick in PriPerk2 maps the chosen text to a picture in
' ImgAuf2, so the strings written by the Assault handler must match the ones tested there
' character for character. The ListTac and ListDeath handlers do the same text-to-picture mapping
' for ImgTac and ImgDeath, and ListSecin shows one of three weapon groups.
Partial Public Class Team2Classe1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each weapon name is tested in its own If rather than an ElseIf, but the names all differ, so
    ''' at most one branch runs per change. A name outside the nine listed runs no branch. The
    ''' picture and all three lists then keep what the previous weapon left, and only the two checks
    ''' and the snapshot at the end take effect.
    ''' </summary>
    Private Sub Assault_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Assault.SelectedIndexChanged
        ' Every branch follows the same order: picture, then PriFertig, PriPerk1 and PriPerk2.
        ' Each list is cleared before it is refilled, so switching weapons replaces the entries
        ' instead of appending to them. Without the Clear, picking M4A1 twice would leave twenty
        ' entries in PriPerk1.
        If Assault.SelectedItem = "M4A1" Then
            ImgPri.Image = My.Resources.m4a1
            ' PriFertig gets the same seven entries for every weapon in this handler, and its
            ' selection always ends on the last of them, at index 6.
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            ' This runs after the seven entries are added, so it sees the new list and not the one
            ' left by the previous weapon.
            PriFertig.SelectedItem = "Stability"
            ' PriPerk1 and PriPerk2 receive identical lists in every branch, so the two attachment
            ' slots for a weapon always offer the same choices.
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            ' Clearing this list drops its current selection. The end of this handler then clears
            ' ImgAuf2.
            PriPerk2.Items.Clear()

            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        ' M16A4 differs from M4A1 only in its picture and in the extra "Rapid Fire" entry. The
        ' same extra entry appears for TYP95 and MK14 and for no other weapon here.
        If Assault.SelectedItem = "M16A4" Then
            ImgPri.Image = My.Resources.m16a4
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            ' "Rapid Fire" is inserted fifth, so the later entries shift by one. For M16A4,
            ' "Heartbeat Sensor" sits at index 5 and "Thermal" at index 10, against 4 and 9 for
            ' M4A1. Anything that reads these lists by index rather than by text must allow for
            ' this shift.
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()

            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Rapid Fire")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        If Assault.SelectedItem = "SCAR-L" Then
            ImgPri.Image = My.Resources.scarl
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()

            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        If Assault.SelectedItem = "CM901" Then
            ImgPri.Image = My.Resources.CM901
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()

            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        ' The text tested here must equal the entry in Assault exactly. The resource name, type95,
        ' is separate and does not need to match it.
        If Assault.SelectedItem = "TYP95" Then
            ImgPri.Image = My.Resources.type95
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()

            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Rapid Fire")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        ' Like most weapons here, G36C gets the ten-entry lists without "Rapid Fire".
        If Assault.SelectedItem = "G36C" Then
            ImgPri.Image = My.Resources.g36c
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()

            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        If Assault.SelectedItem = "ACR6.8" Then
            ImgPri.Image = My.Resources.acr68
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()

            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        If Assault.SelectedItem = "MK14" Then
            ImgPri.Image = My.Resources.mk14
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()

            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Rapid Fire")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        If Assault.SelectedItem = "AK-47" Then
            ImgPri.Image = My.Resources.ak47
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()

            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        ' FAD is the last weapon tested. A weapon added later needs its own block that follows the
        ' same clear-then-fill order. Otherwise its lists would keep the previous weapon's
        ' entries.
        If Assault.SelectedItem = "FAD" Then
            ImgPri.Image = My.Resources.fad
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()

            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        ' After any of the nine branches, Clear has dropped PriPerk1's selection, so ImgAuf is
        ' emptied and no attachment picture from the old weapon stays beside the new one. When no
        ' branch ran, the old selection survives and its picture is kept.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        ' PriPerk2's own handler never clears ImgAuf2 when nothing matches, so this check is what
        ' empties the picture after a weapon change.
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If

        ' Copies the entries now in PriPerk2 into a new array: eleven for M16A4, ten for M4A1.
        ' This runs on every call, even when no branch matched, so the array mirrors the list as
        ' this handler leaves it.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub

    ''' <summary>
    ''' Looks up the chosen attachment text and shows the matching picture in ImgAuf2. Text that
    ''' matches none of the tests, including no selection at all, leaves the current picture
    ''' unchanged. That is why the Assault handler clears ImgAuf2 itself.
    ''' </summary>
    Private Sub PriPerk2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriPerk2.SelectedIndexChanged
        ' "HAMR Scope" and "Grip" are never added to PriPerk2 by the Assault handler, so with the
        ' lists it builds these tests do not match.
        If PriPerk2.SelectedItem = "HAMR Scope" Then
            ImgAuf2.Image = My.Resources.hamr
        End If
        If PriPerk2.SelectedItem = "Red Dot Sight" Then
            ImgAuf2.Image = My.Resources.reddot
        End If
        If PriPerk2.SelectedItem = "Grip" Then
            ImgAuf2.Image = My.Resources.griff
        End If
        If PriPerk2.SelectedItem = "Silencer" Then
            ImgAuf2.Image = My.Resources.Silencer
        End If
        If PriPerk2.SelectedItem = "Grip" Then
            ImgAuf2.Image = My.Resources.griff
        End If
        If PriPerk2.SelectedItem = "Grenade Launcher" Then
            ImgAuf2.Image = My.Resources.granad
        End If
        If PriPerk2.SelectedItem = "ACOG Scope" Then
            ImgAuf2.Image = My.Resources.acog
        End If
        If PriPerk2.SelectedItem = "Heartbeat Sensor" Then
            ImgAuf2.Image = My.Resources.Heartbeat
        End If
        If PriPerk2.SelectedItem = "Holographic Sight" Then
            ImgAuf2.Image = My.Resources.Holographic
        End If
        ' The text "Shoutgun" must match the spelling used when the lists are filled. If one
        ' changes without the other, this picture is never set.
        If PriPerk2.SelectedItem = "Shoutgun" Then
            ImgAuf2.Image = My.Resources.MW3_Shotgun_attachment
        End If
        If PriPerk2.SelectedItem = "Hybrid Sight" Then
            ImgAuf2.Image = My.Resources.Hybrid
        End If
        If PriPerk2.SelectedItem = "Extended Mags" Then
            ImgAuf2.Image = My.Resources.Mags
        End If
        If PriPerk2.SelectedItem = "Thermal" Then
            ImgAuf2.Image = My.Resources.Thermal
        End If
        ' "Rapid Fire" is only in the lists for M16A4, TYP95 and MK14, so this picture can only
        ' appear with those weapons.
        If PriPerk2.SelectedItem = "Rapid Fire" Then
            ImgAuf2.Image = My.Resources.Rapid
        End If
    End Sub

    ''' <summary>
    ''' Shows the picture for the chosen item in ImgTac. Eight names are handled, and any other
    ''' choice leaves the previous picture in place.
    ''' </summary>
    Private Sub ListTac_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListTac.SelectedIndexChanged
        If ListTac.SelectedItem = "Flash Grenade" Then
            ImgTac.Image = My.Resources.flash
        End If
        If ListTac.SelectedItem = "Concussion Grenade" Then
            ImgTac.Image = My.Resources.stun
        End If
        If ListTac.SelectedItem = "Scrambler" Then
            ImgTac.Image = My.Resources.störer
        End If
        If ListTac.SelectedItem = "EMP Grenade" Then
            ImgTac.Image = My.Resources.emp
        End If
        If ListTac.SelectedItem = "Smoke Grenade" Then
            ImgTac.Image = My.Resources.smoke
        End If
        If ListTac.SelectedItem = "Trophy System" Then
            ImgTac.Image = My.Resources.trophy
        End If
        If ListTac.SelectedItem = "Tactical Insertion" Then
            ImgTac.Image = My.Resources.taktikein
        End If
        If ListTac.SelectedItem = "Portable Radar" Then
            ImgTac.Image = My.Resources.tradar
        End If
    End Sub

    ''' <summary>
    ''' Applies the same text-to-picture mapping to ListDeath, with six names. A choice that matches
    ''' none of them keeps the current ImgDeath picture.
    ''' </summary>
    Private Sub ListDeath_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListDeath.SelectedIndexChanged
        If ListDeath.SelectedItem = "Juiced" Then
            ImgDeath.Image = My.Resources.Juiced
        End If
        If ListDeath.SelectedItem = "Revenge" Then
            ImgDeath.Image = My.Resources.Revenge
        End If
        If ListDeath.SelectedItem = "Final Stand" Then
            ImgDeath.Image = My.Resources.Final_Stand
        End If
        ' The text must match the list entry exactly as spelled, "Martyrium", or the picture is
        ' not shown.
        If ListDeath.SelectedItem = "Martyrium" Then
            ImgDeath.Image = My.Resources.Martyrium
        End If
        If ListDeath.SelectedItem = "Deadman's hand" Then
            ImgDeath.Image = My.Resources.Deadman
        End If
        If ListDeath.SelectedItem = "Hollow Points" Then
            ImgDeath.Image = My.Resources.Hollow_Points
        End If
    End Sub

    ''' <summary>
    ''' Shows exactly one of Launchers, MachinePistols and HandGun for each of the three recognised
    ''' choices. Any other text changes nothing.
    ''' </summary>
    Private Sub ListSecin_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListSecin.SelectedIndexChanged
        ' Each branch sets all three group flags, so the result does not depend on which group was
        ' visible before.
        If ListSecin.SelectedItem = "Hand Guns" Then
            Launchers.Visible = False
            MachinePistols.Visible = False
            HandGun.Visible = True
        End If
        ' Only this branch touches SecPerk, and it hides it. The other two branches leave SecPerk
        ' as it was, so after choosing Launchers and then Hand Guns, these handlers leave it
        ' hidden.
        If ListSecin.SelectedItem = "Launchers" Then
            Launchers.Visible = True
            MachinePistols.Visible = False
            HandGun.Visible = False
            SecPerk.Visible = False
        End If
        If ListSecin.SelectedItem = "Machine Pistols" Then
            Launchers.Visible = False
            MachinePistols.Visible = True
            HandGun.Visible = False
        End If
    End Sub
End Class
