' Builds a submachine-gun loadout from four lists and shows an icon for each pick. Picking a gun
' in SuBMA shows its picture in ImgPri, refills PriFertig, PriPerk1 and PriPerk2 with fixed
' labels, preselects "Stability" and keeps a copy of PriPerk2's full list in priPerk2Items.
' Picking in PriPerk1 rebuilds PriPerk2 from that copy, then removes the labels that may not be
' combined with the first attachment. Picking in PriFertig sets ImgFert and shows PriPerk2 only
' for "Attachment". Until a gun is picked, priPerk2Items is empty, so any PriPerk1 change before
' that leaves PriPerk2 empty.
Partial Public Class Team1Classe4
    Inherits System.Windows.Forms.Form

    ' PriPerk2's entries as the last gun pick loaded them.
    Private priPerk2Items As Object() = {}

    ''' <summary>
    ''' Runs on every change of the first attachment. It shows that attachment's icon in ImgAuf and
    ''' removes from PriPerk2 whatever may not be combined with it, after putting back what the
    ''' previous first attachment removed.
    ''' </summary>
    Private Sub PriPerk1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriPerk1.SelectedIndexChanged
        ' Put back what the previous first attachment took out; the second slot keeps its pick.
        Dim secondAttachment As Object = PriPerk2.SelectedItem
        ' The list is rebuilt from the copy instead of undoing single removals, so filters never
        ' pile up. Picking "ACOG Scope" and then "Silencer" brings all six sight labels back and
        ' takes out only "Silencer".
        PriPerk2.Items.Clear()
        PriPerk2.Items.AddRange(priPerk2Items)
        ' If a branch below then removes the saved pick, that pick is no longer in PriPerk2. For
        ' example, a second-slot "Thermal" is removed when the first attachment becomes "Red Dot
        ' Sight".
        PriPerk2.SelectedItem = secondAttachment
        ' SelectedItem is compared by value with the literal text. Each label here must match the
        ' text added in SuBMA_SelectedIndexChanged exactly, or its branch never runs. With
        ' nothing selected, no branch matches and ImgAuf keeps its current icon.
        If PriPerk1.SelectedItem = "Red Dot Sight" Then
            ImgAuf.Image = My.Resources.reddot
            ' Each of the six sight branches removes the same six labels, so a sight in the first
            ' slot bars every sight and "Thermal" from the second. With a gun's nine labels, "Red
            ' Dot Sight" leaves three in PriPerk2: "Silencer", "Rapid Fire" and "Extended Mags".
            PriPerk2.Items.Remove("Red Dot Sight")
            ' Removing a label that is absent, such as one already taken out, does nothing and
            ' raises no error, so the order of these calls does not matter.
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If
        ' The checks are separate Ifs, not ElseIf, so every one is evaluated on each change;
        ' ImgAuf ends with the icon of the matching branch.
        If PriPerk1.SelectedItem = "HAMR Scope" Then
            ImgAuf.Image = My.Resources.hamr
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If
        ' Attachments outside the sight group remove only their own label, so the same attachment
        ' cannot fill both slots. "Silencer" leaves eight of a gun's nine labels.
        If PriPerk1.SelectedItem = "Silencer" Then
            ImgAuf.Image = My.Resources.Silencer
            PriPerk2.Items.Remove("Silencer")
        End If
        If PriPerk1.SelectedItem = "Grip" Then
            ImgAuf.Image = My.Resources.griff
            PriPerk2.Items.Remove("Grip")
        End If
        If PriPerk1.SelectedItem = "Grenade Launcher" Then
            ImgAuf.Image = My.Resources.granad
            PriPerk2.Items.Remove("Grenade Launcher")
        End If
        If PriPerk1.SelectedItem = "ACOG Scope" Then
            ImgAuf.Image = My.Resources.acog
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If
        If PriPerk1.SelectedItem = "Heartbeat Sensor" Then
            ImgAuf.Image = My.Resources.Heartbeat
            PriPerk2.Items.Remove("Heartbeat Sensor")
        End If
        If PriPerk1.SelectedItem = "Holographic Sight" Then
            ImgAuf.Image = My.Resources.Holographic
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If
        If PriPerk1.SelectedItem = "Grip" Then
            ImgAuf.Image = My.Resources.griff
            PriPerk2.Items.Remove("Grip")
        End If
        If PriPerk1.SelectedItem = "Shoutgun" Then
            ImgAuf.Image = My.Resources.MW3_Shotgun_attachment
            PriPerk2.Items.Remove("Shoutgun")
        End If
        If PriPerk1.SelectedItem = "Hybrid Sight" Then
            ImgAuf.Image = My.Resources.Hybrid
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If
        If PriPerk1.SelectedItem = "Extended Mags" Then
            ImgAuf.Image = My.Resources.Mags
            PriPerk2.Items.Remove("Extended Mags")
        End If
        If PriPerk1.SelectedItem = "Thermal" Then
            ImgAuf.Image = My.Resources.Thermal
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If
        If PriPerk1.SelectedItem = "Rapid Fire" Then
            ImgAuf.Image = My.Resources.Rapid
            PriPerk2.Items.Remove("Rapid Fire")
        End If
    End Sub

    ''' <summary>
    ''' Sets ImgFert to the icon of the chosen PriFertig entry and shows PriPerk2 only for
    ''' "Attachment". Every other listed label hides it, and "Finish" also clears ImgFert. Setting
    ''' SelectedItem to "Stability" in SuBMA_SelectedIndexChanged raises this handler, so each gun
    ''' pick ends with PriPerk2 hidden and the Stability icon shown. An unlisted label or no
    ''' selection leaves both controls as they were.
    ''' </summary>
    Private Sub PriFertig_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriFertig.SelectedIndexChanged
        If PriFertig.SelectedItem = "Attachment" Then
            ' Visibility is the only thing toggled here. Hiding PriPerk2 keeps its items and its
            ' selection, so a second attachment picked earlier is still selected while hidden.
            PriPerk2.Visible = True
            ImgFert.Image = My.Resources.attachmensts
        End If
        If PriFertig.SelectedItem = "Breath" Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.breat
        End If
        If PriFertig.SelectedItem = "Damage" Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.damage
        End If
        If PriFertig.SelectedItem = "Focus" Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.focus
        End If
        If PriFertig.SelectedItem = "Impact" Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.impact
        End If
        If PriFertig.SelectedItem = "Kick" Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.Kick
        End If
        If PriFertig.SelectedItem = "Melee" Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.melee
        End If
        If PriFertig.SelectedItem = "Range" Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.Range
        End If
        If PriFertig.SelectedItem = "Speed" Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.speed
        End If
        If PriFertig.SelectedItem = "Stability" Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.Stability
        End If

        ' "Finish" is the only entry that removes the icon instead of replacing it.
        If PriFertig.SelectedItem = "Finish" Then
            PriPerk2.Visible = False
            ImgFert.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' For each of six known guns, shows the gun's picture and rebuilds the three lists with the
    ''' same fixed labels: seven PriFertig entries with "Stability" preselected, and nine
    ''' attachments in both PriPerk1 and PriPerk2. The attachment lists are rebuilt in full every
    ''' time, so picks made for the previous gun are dropped. The steps after the branches clear the
    ''' icons of empty slots and store the rebuilt PriPerk2 list for PriPerk1_SelectedIndexChanged.
    ''' </summary>
    Private Sub SuBMA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuBMA.SelectedIndexChanged
        If SuBMA.SelectedItem = "MP5" Then
            ' No line in this handler clears ImgPri, so a selection matching no branch keeps the
            ' previous gun's picture.
            ImgPri.Image = My.Resources.mp5

            'Wenn Fertig dann
            PriFertig.Items.Clear()
            ' Clearing first means picking the same gun twice does not double the entries. The
            ' order added here is the order shown.
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")
            ' This only selects something because "Stability" was just added. It runs
            ' PriFertig_SelectedIndexChanged before PriPerk1 and PriPerk2 are refilled, so
            ' PriPerk2 is hidden while it still holds the previous list.
            PriFertig.SelectedItem = "Stability"
            ' Clearing PriPerk1 drops its selection. The end of this handler then clears ImgAuf.
            PriPerk1.Items.Clear()

            'Wenn Perk1 dann PRI
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

            'Wenn Perk2 dann PRI
            PriPerk2.Items.Clear()
            ' PriPerk2 starts as the same nine labels as PriPerk1. The filter in
            ' PriPerk1_SelectedIndexChanged later works on a copy of exactly this list.
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Rapid Fire")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("HAMR Scope")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")


        End If
        ' The UMP45, PP90M1, P90, PM-9 and MP7 branches repeat the MP5 branch except for the
        ' ImgPri picture. A label change therefore has to be made in every branch and matched in
        ' PriPerk1_SelectedIndexChanged.
        If SuBMA.SelectedItem = "UMP45" Then
            ImgPri.Image = My.Resources.ump45

            'Wenn Fertig dann
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()


            'Wenn Perk1 dann PRI
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

            'Wenn Perk2 dann PRI
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Rapid Fire")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("HAMR Scope")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        If SuBMA.SelectedItem = "PP90M1" Then
            ImgPri.Image = My.Resources.pp90m1

            'Wenn Fertig dann
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()


            'Wenn Perk1 dann PRI
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

            'Wenn Perk2 dann PRI
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Rapid Fire")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("HAMR Scope")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        If SuBMA.SelectedItem = "P90" Then
            ImgPri.Image = My.Resources.p90

            'Wenn Fertig dann
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()


            'Wenn Perk1 dann PRI
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

            'Wenn Perk2 dann PRI
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Rapid Fire")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("HAMR Scope")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        If SuBMA.SelectedItem = "PM-9" Then
            ImgPri.Image = My.Resources.pm9

            'Wenn Fertig dann
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()


            'Wenn Perk1 dann PRI
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

            'Wenn Perk2 dann PRI
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Rapid Fire")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("HAMR Scope")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        If SuBMA.SelectedItem = "MP7" Then
            ImgPri.Image = My.Resources.mp7

            'Wenn Fertig dann
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()


            'Wenn Perk1 dann PRI
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

            'Wenn Perk2 dann PRI
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Rapid Fire")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("HAMR Scope")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        ' This runs after every branch, and also when none matched. After a known gun's rebuild
        ' PriPerk1 has no selection, so ImgAuf is always cleared then. With an unknown or empty
        ' SuBMA selection the lists are untouched, and ImgAuf stays if PriPerk1 still has a pick.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        ' ImgAuf2 is cleared the same way, since the rebuilt PriPerk2 also holds no selection
        ' after a known gun is picked.
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If


        ' For a known gun, the copy is taken after PriPerk2 is refilled and while PriPerk1 has no
        ' pick, so it holds the full unfiltered list that PriPerk1_SelectedIndexChanged restores.
        ' Taking it before the refill would make later restores bring back the previous gun's
        ' list. ToArray builds a separate array, so the later clears of PriPerk2 in
        ' PriPerk1_SelectedIndexChanged leave the copy intact.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub
End Class
