' Keeps the pictures and dependent pick lists of a loadout form in step with the user's choices.
' Choosing an assault rifle rebuilds the perk list and both attachment lists for that rifle. That
' rebuild empties their selections, so the attachment pictures are cleared and the second-slot
' items are copied into priPerk2Items. Picking from the second attachment, tactical or deathstreak
' list only swaps the matching picture. Picking a secondary category shows one weapon list and
' hides the others. Every decision is made on the displayed item text, so the strings added in the
' rifle handler must match the strings tested in the picture handler character for character.
Partial Public Class Team1Classe3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the lists that depend on the chosen rifle, and each of the ten recognised rifle
    ''' names has its own block. The blocks are separate If statements rather than ElseIf, but the
    ''' names all differ, so at most one block runs. A rifle name not handled here leaves the three
    ''' lists with their old items and selections, and only the image-clearing and snapshot steps at
    ''' the end still run.
    ''' </summary>
    Private Sub Assault_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Assault.SelectedIndexChanged
        ' SelectedItem is an Object, so this is a late-bound text comparison. When nothing is
        ' selected, the Nothing value compares as an empty string, so no rifle block matches.
        If Assault.SelectedItem = "M4A1" Then
            ImgPri.Image = My.Resources.m4a1
            ' Clearing before adding stops the list from growing each time the rifle changes. It
            ' also leaves nothing selected, and the checks at the end of the method rely on that.
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            ' Stability is the seventh and last item added, so the perk list opens at index 6
            ' instead of with no selection. Every rifle block writes the same seven items and the
            ' same default.
            PriFertig.SelectedItem = "Stability"
            ' Both attachment slots get the same items in the same order, ten for this rifle.
            ' Because the lists were just cleared, any earlier attachment choice is dropped, and
            ' the user picks again for the new rifle.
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
        ' This block matches the first one except that Rapid Fire is inserted as the fifth item of
        ' both attachment lists, which gives eleven items. Of the other rifles, only TYP95 and
        ' MK14 do the same.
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
        ' The lists here are item for item those of the first block, and only the picture differs.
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
        ' The list entry must read exactly TYP95 for this block to run. The resource name plays no
        ' part in the match.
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
        ' MK14 is the third and last rifle that offers Rapid Fire, and its attachment lists match
        ' the M16A4 and TYP95 blocks exactly.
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
        ' FAD is the last recognised name. Any other text falls through to the checks below with
        ' all three lists unchanged.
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
        ' After any recognised rifle this list has just been cleared, so its selection is Nothing
        ' and the first-slot picture is emptied. After an unrecognised name the old selection
        ' survives, and the picture stays.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        ' The same rule applies to the second slot. That slot's selection handler has no branch
        ' that empties ImgAuf2, so this line is what removes the old attachment picture when the
        ' rifle changes.
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If
        ' Copies the second-slot items, as they stand after the rebuild, into a new Object array
        ' via LINQ Cast and ToArray. After a recognised rifle, priPerk2Items holds ten or eleven
        ' entries, or eleven when Rapid Fire is offered. Later changes to the list's items do not
        ' alter this array until the rifle changes again.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub

    ''' <summary>
    ''' Shows the picture for the attachment chosen in the second slot. Any text not matched below
    ''' leaves ImgAuf2 showing its previous picture. The weapon handler clears it with the list.
    ''' </summary>
    Private Sub PriPerk2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriPerk2.SelectedIndexChanged
        ' Every test is a separate If and all of them are evaluated on each change, but an item
        ' has a single text, so only one can assign a picture. For example, picking Thermal runs
        ' all fourteen tests, and only the Thermal test replaces the image.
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
        ' The text must be spelled Shoutgun, the same as the item the rifle handler adds. If the
        ' spelling changes in only one place, this attachment no longer gets its picture.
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
        ' Rapid Fire only appears in the list after M16A4, TYP95 or MK14 is chosen, since only
        ' those blocks add it.
        If PriPerk2.SelectedItem = "Rapid Fire" Then
            ImgAuf2.Image = My.Resources.Rapid
        End If
    End Sub

    ''' <summary>
    ''' Shows the picture for the chosen tactical item. Eight names are recognised, and an entry
    ''' gets a picture only if its text equals one of them exactly. Any other text, or no selection,
    ''' leaves ImgTac showing what it showed before.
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
    ''' Follows the same pattern for the deathstreak choice: six recognised names, each mapped to
    ''' one picture in ImgDeath. Unmatched text or an empty selection keeps the previous picture.
    ''' Deadman's hand must be written with that apostrophe and lower-case hand, or the entry shows
    ''' nothing new.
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
    ''' Switches the visible secondary weapon list to match the chosen category. After a recognised
    ''' choice, exactly one of Launchers, MachinePistols and HandGun is visible. An unrecognised or
    ''' empty selection leaves all of them as they were.
    ''' </summary>
    Private Sub ListSecin_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListSecin.SelectedIndexChanged
        If ListSecin.SelectedItem = "Hand Guns" Then
            Launchers.Visible = False
            MachinePistols.Visible = False
            HandGun.Visible = True
        End If
        If ListSecin.SelectedItem = "Launchers" Then
            Launchers.Visible = True
            MachinePistols.Visible = False
            HandGun.Visible = False
            ' Only the Launchers case touches SecPerk. Choosing Hand Guns or Machine Pistols
            ' afterwards does not make it visible again in this handler, so its visibility then
            ' depends on whatever set it last.
            SecPerk.Visible = False
        End If
        If ListSecin.SelectedItem = "Machine Pistols" Then
            Launchers.Visible = False
            MachinePistols.Visible = True
            HandGun.Visible = False
        End If
    End Sub
End Class
