' Fills the primary-weapon option lists of the form when a weapon is picked in one of three combo
' boxes: Shoutgun, Sniper and lightMa. Each handler compares the picked string with a fixed set of
' names and, on a match, shows that weapon's resource image in ImgPri. It then clears and refills
' PriFertig, PriPerk1 and PriPerk2 with the options for that weapon group, and selects a default
' entry in PriFertig. Clearing a combo box's items also drops its selection, so each handler then
' blanks ImgAuf and ImgAuf2 when the perk lists are left unselected. Every handler ends by copying
' the current PriPerk2 items into the shared field priPerk2Items. All three write the same
' controls, so the handler that fired last decides what the form shows.
Partial Public Class Team1Classe3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever the Shoutgun selection changes, including changes made from code. Each If
    ''' compares the Object SelectedItem with a string literal, so the comparison is late bound. A
    ''' Nothing selection compares as an empty string, so no block matches and no exception is
    ''' raised. The blocks are separate Ifs rather than ElseIf, but the six names all differ, so at
    ''' most one block runs per call.
    ''' </summary>
    Private Sub Shoutgun_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shoutgun.SelectedIndexChanged
        If Shoutgun.SelectedItem = "USAS12" Then
            ' The weapon image is set before the lists are rebuilt. The attachment images are
            ' dealt with only once, after all the blocks.
            ImgPri.Image = My.Resources.usas12


            ' Clearing first keeps repeated picks from appending a second copy of the options. It
            ' also drops the previous selection, which is why a default is assigned again after
            ' the adds.
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Focis")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Damage")
            ' Finish is the first of the seven entries, index 0. Assigning SelectedItem looks the
            ' string up among the added items, so the text must match an entry exactly or the list
            ' stays unselected.
            PriFertig.SelectedItem = "Finish"

            ' The perk lists get no default selection, so after this block both are unselected.
            ' The checks after the last block rely on that to remove the attachment images.
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Extended Mags")

            ' PriPerk2 receives the same five shotgun options as PriPerk1, in the same order, so
            ' for this group an index names the same option in both lists.
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Extended Mags")


        End If
        '-------------------------------------
        If Shoutgun.SelectedItem = "KSG12" Then
            ' KSG12 repeats the USAS12 setup exactly except for the image resource. A change to
            ' the shotgun option lists has to be made in all six blocks for them to stay alike.
            ImgPri.Image = My.Resources.ksg

            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Focis")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Damage")
            PriFertig.SelectedItem = "Finish"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Extended Mags")

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Extended Mags")

        End If
        '-------------------------------------
        If Shoutgun.SelectedItem = "SPAS-12" Then
            ' SPAS-12 uses the same three shotgun lists. Only the image resource differs.
            ImgPri.Image = My.Resources.spas12

            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Focis")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Damage")
            PriFertig.SelectedItem = "Finish"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Extended Mags")

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Extended Mags")

        End If
        '-------------------------------------
        If Shoutgun.SelectedItem = "AA-12" Then
            ImgPri.Image = My.Resources.aa12


            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Focis")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Damage")
            PriFertig.SelectedItem = "Finish"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Extended Mags")

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Extended Mags")

        End If
        '-------------------------------------
        If Shoutgun.SelectedItem = "STRIKER" Then
            ImgPri.Image = My.Resources.striker

            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Focis")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Damage")
            PriFertig.SelectedItem = "Finish"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Extended Mags")

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Extended Mags")

        End If
        '-------------------------------------
        If Shoutgun.SelectedItem = "MODELL1887" Then
            ' This is the last shotgun block. Like the others, it leaves both perk lists
            ' unselected for the shared checks below.
            ImgPri.Image = My.Resources._1187

            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Focis")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Damage")
            PriFertig.SelectedItem = "Finish"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Extended Mags")

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Extended Mags")

        End If
        ' This runs after every block, matched or not. After a match, Clear has left PriPerk1 with
        ' no selection, so the first attachment image is removed. If the picked name matched none
        ' of the blocks, the old list and its selection survive and ImgAuf is kept.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        ' The same rule applies to the second perk list and its image, ImgAuf2.
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If
        ' Takes a snapshot of PriPerk2's items as a new Object array, after the refill. After a
        ' shotgun match it holds the five options, Grip through Extended Mags. If PriPerk2.Items
        ' is edited later without resetting the field, the array no longer matches the list.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub

    ''' <summary>
    ''' Follows the same steps as the shotgun handler, for the six names in this group. A match sets
    ''' the image and builds the eight-entry PriFertig list and the five-entry perk lists. The
    ''' shared checks then clear the images and take the PriPerk2 snapshot.
    ''' </summary>
    Private Sub Sniper_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sniper.SelectedIndexChanged
        If Sniper.SelectedItem = "BARETTKAL.50" Then
            ImgPri.Image = My.Resources.m82

            ' This PriFertig list differs from the shotgun one. It has eight entries, with Impact,
            ' Focus, Speed and Stability in place of Focis, Melee and Range.
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            ' Stability is the last of the eight entries, index 7. So this group's default sits at
            ' the end of the list, where the shotgun default sits at the start.
            PriFertig.SelectedItem = "Stability"

            ' Both perk lists get these five options in this order. Extended Mags is index 3 here
            ' but index 4 in the shotgun lists, so an index names a different option depending on
            ' which handler last filled the list.
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")

        End If
        '-------------------------------------
        If Sniper.SelectedItem = "L118A" Then
            ' L118A repeats the BARETTKAL.50 setup except for the image resource.
            ImgPri.Image = My.Resources.l118a

            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")

        End If
        '-------------------------------------
        If Sniper.SelectedItem = "DRAGUNOW" Then
            ' DRAGUNOW uses the same three sniper lists, with its own image.
            ImgPri.Image = My.Resources.dragunov

            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")

        End If
        '-------------------------------------
        If Sniper.SelectedItem = "AS50" Then
            ImgPri.Image = My.Resources.as50

            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")

        End If
        '-------------------------------------
        If Sniper.SelectedItem = "RSASS" Then
            ImgPri.Image = My.Resources.rsass

            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")

        End If
        '-------------------------------------
        If Sniper.SelectedItem = "MSR" Then
            ' This is the last sniper block. No sniper block selects a perk, so both perk lists
            ' end up unselected after any sniper match.
            ImgPri.Image = My.Resources.msr

            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")

        End If
        ' After a match, Clear has reset PriPerk1's selection, so ImgAuf is removed. An unmatched
        ' name leaves the previous list, its selection and the image untouched.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        ' The same rule applies to PriPerk2 and ImgAuf2.
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If
        ' After a sniper match, the snapshot holds the five sniper options in order, ACOG Scope
        ' through Thermal.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub

    ''' <summary>
    ''' This is the third handler, for the lightMa list, and it follows the same steps. It reuses
    ''' the eight-entry PriFertig list of the sniper group, and its perk lists are longer and not
    ''' identical to each other.
    ''' </summary>
    Private Sub lightMa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lightMa.SelectedIndexChanged
        If lightMa.SelectedItem = "L86LSW" Then
            ImgPri.Image = My.Resources.lg6lsw

            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            ' Stability becomes the default again, at index 7 of the same eight-entry list the
            ' sniper group uses.
            PriFertig.SelectedItem = "Stability"

            ' PriPerk1 gets twelve options here, with Rapid Fire at index 5.
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

            ' PriPerk2 gets eleven options: the PriPerk1 list without Rapid Fire. From Heartbeat
            ' Sensor onward the two lists are one index apart. For example, Heartbeat Sensor is
            ' index 6 in PriPerk1 and 5 in PriPerk2, and Thermal is 11 and 10.
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")

        End If
        '-------------------------------------
        If lightMa.SelectedItem = "MG36" Then
            ' MG36 repeats the L86LSW setup except for the image resource, including PriPerk2's
            ' list without Rapid Fire.
            ImgPri.Image = My.Resources.mg36

            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grip")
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
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")

        End If
        '-------------------------------------
        If lightMa.SelectedItem = "PKPPECHNEG" Then
            ' This block runs only when the lightMa entry equals PKPPECHNEG exactly, as the
            ' comparison sees it.
            ImgPri.Image = My.Resources.pkp

            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grip")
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
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")

        End If
        '-------------------------------------
        If lightMa.SelectedItem = "MK46" Then
            ImgPri.Image = My.Resources.mk46

            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grip")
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
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")


        End If
        '-------------------------------------'
        If lightMa.SelectedItem = "M60E4" Then
            ' This is the last block in this group. Like the others, it assigns no perk selection,
            ' so the checks below remove both attachment images after any match here.
            ImgPri.Image = My.Resources.m60

            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grip")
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
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")


        End If
        ' After a match, PriPerk1 has just been cleared and holds no selection, so ImgAuf is
        ' removed. An unmatched name leaves the image in place.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        ' The same rule applies to PriPerk2 and ImgAuf2.
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If
        ' After a match in this group, the snapshot has eleven entries and no Rapid Fire, because
        ' it is taken from PriPerk2 rather than PriPerk1.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub
End Class
