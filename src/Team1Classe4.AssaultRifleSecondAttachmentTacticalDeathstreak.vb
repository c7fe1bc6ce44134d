' Drives a loadout form's pictures and dependent lists from what the user picks in its selectors.
' Choosing a rifle in Assault sets the weapon picture and refills PriFertig and both attachment
' lists, PriPerk1 and PriPerk2. It then blanks any attachment picture whose selection no longer
' exists and copies PriPerk2's entries into priPerk2Items. Picks in PriPerk2, ListTac and
' ListDeath only swap the matching picture box image, chosen by exact string match, and ListSecin
' switches which secondary weapon group is visible. The handlers are wired through Handles clauses
' and share state through the form's controls and the priPerk2Items field.
Partial Public Class Team1Classe4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each rifle has its own If block rather than ElseIf, so every name is tested on each change,
    ''' but the names are distinct and at most one block runs. Comparing the Object SelectedItem to
    ''' a String is late bound, which needs Option Strict Off, and no block matches when nothing is
    ''' selected. A name that matches none of the ten blocks leaves the picture and all three lists
    ''' as they were, and only the checks and the snapshot at the end run.
    ''' </summary>
    Private Sub Assault_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Assault.SelectedIndexChanged
        ' Every rifle gets the same seven PriFertig entries. Seven rifles, this one included,
        ' share this ten-entry attachment list. Only M16A4, TYP95 and MK14 add Rapid Fire, which
        ' gives them eleven entries.
        If Assault.SelectedItem = "M4A1" Then
            ImgPri.Image = My.Resources.m4a1
            ' Clearing before adding keeps the list from growing on repeated picks. Clearing also
            ' drops any earlier selection in the list, which is what lets the Nothing checks at
            ' the end of this method blank the attachment pictures.
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            ' Selecting by value works because this text equals an entry just added, so the two
            ' strings must be kept identical.
            PriFertig.SelectedItem = "Stability"
            ' PriPerk1 and PriPerk2 get identical lists in identical order, so either slot can
            ' take any attachment. For M4A1 that is ten entries, with Red Dot Sight first and
            ' Thermal last.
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

        ' M16A4 inserts Rapid Fire between ACOG Scope and Heartbeat Sensor in both lists. Each
        ' list then holds eleven entries, and every index after ACOG Scope is shifted by one
        ' compared with the ten-entry rifles, for example Thermal at index 10 instead of 9.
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

        ' SCAR-L uses the same finish entries and the same ten-entry attachment list as M4A1; only
        ' the picture differs.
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

        ' CM901 follows the ten-entry pattern without Rapid Fire.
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

        ' The tested text is TYP95 while the resource is named type95. The text must match the
        ' Assault entry exactly, not the resource name.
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

        ' G36C follows the ten-entry pattern without Rapid Fire.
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

        ' The name includes a dot and the equality compares the full text, so the Assault entry
        ' must carry the same punctuation.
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

        ' MK14 is the third rifle with Rapid Fire, so its lists hold eleven entries each.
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

        ' The hyphen in AK-47 is part of the compared text.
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

        ' FAD follows the ten-entry pattern without Rapid Fire.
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
        ' This runs after whichever block matched. If a refill cleared the selection, the picture
        ' is blanked. If no block matched and an attachment had been picked before, the selection
        ' survives and the picture stays.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        ' The second slot follows the same rule. This is the only place in this file where ImgAuf2
        ' is blanked; otherwise only the PriPerk2 handler below sets it.
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If

        ' Copies the current PriPerk2 entries into a new Object array, so the field does not
        ' follow later changes to PriPerk2.Items until the next rifle change. This runs even when
        ' no block matched. After an M16A4 pick the array holds eleven elements, and after M4A1 it
        ' holds ten.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub
    ''' <summary>
    ''' Maps the chosen second attachment to its picture by exact text. An entry with no matching
    ''' block, or no selection at all, leaves ImgAuf2 showing whatever it showed before.
    ''' </summary>
    Private Sub PriPerk2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PriPerk2.SelectedIndexChanged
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
        ' The match uses the spelling Shoutgun, the same spelling used when the lists are filled.
        ' Changing one without the other stops this picture from appearing.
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
        ' Rapid Fire is only in the list after M16A4, TYP95 or MK14, since only those blocks add
        ' it.
        If PriPerk2.SelectedItem = "Rapid Fire" Then
            ImgAuf2.Image = My.Resources.Rapid
        End If
    End Sub
    ''' <summary>
    ''' Sets the tactical equipment picture from ListTac's text. Eight names are recognized, and any
    ''' other selection keeps the previous picture.
    ''' </summary>
    Private Sub ListTac_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListTac.SelectedIndexChanged
        If ListTac.SelectedItem = "Flash Grenade" Then
            ImgTac.Image = My.Resources.flash
        End If
        If ListTac.SelectedItem = "Concussion Grenade" Then
            ImgTac.Image = My.Resources.stun
        End If
        ' The resource identifier contains a non-ASCII letter, so the source file must be saved in
        ' an encoding that preserves it, or the name will not resolve.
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
    ''' Uses the same pattern for the deathstreak picture, with six recognized names. The text must
    ''' match exactly, including the apostrophe and the lowercase h in Deadman's hand. Under the
    ''' default Option Compare Binary the comparison is case-sensitive.
    ''' </summary>
    Private Sub ListDeath_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListDeath.SelectedIndexChanged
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
    ''' Shows one of the three secondary weapon groups, Launchers, MachinePistols or HandGun, and
    ''' hides the other two for the chosen category. Any other value changes no visibility.
    ''' </summary>
    Private Sub ListSecin_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles ListSecin.SelectedIndexChanged
        If ListSecin.SelectedItem = "Hand Guns" Then
            Launchers.Visible = False
            MachinePistols.Visible = False
            HandGun.Visible = True
        End If
        If ListSecin.SelectedItem = "Launchers" Then
            Launchers.Visible = True
            MachinePistols.Visible = False
            HandGun.Visible = False
            ' SecPerk is set only in the Launchers branch. The Hand Guns and Machine Pistols
            ' branches do not touch it, so its visibility stays as it was before.
            SecPerk.Visible = False
        End If
        If ListSecin.SelectedItem = "Machine Pistols" Then
            Launchers.Visible = False
            MachinePistols.Visible = True
            HandGun.Visible = False
        End If
    End Sub
End Class
