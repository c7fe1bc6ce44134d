Partial Public Class Team1Classe2
    Inherits System.Windows.Forms.Form

    ' PriPerk2's entries as the last gun pick loaded them.
    Private priPerk2Items As Object() = {}

    ''' <summary>
    ''' Switching the first attachment puts the entries the previous one removed back into PriPerk2.
    ''' Removing an entry that is already gone does nothing, so picking the same item twice is
    ''' harmless.
    ''' </summary>
    Private Sub PriPerk1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles PriPerk1.SelectedIndexChanged
        ' Put back what the previous first attachment took out; the second slot keeps its pick.
        Dim secondAttachment As Object = PriPerk2.SelectedItem
        ' Clearing and rebuilding from the gun handler's snapshot means the removals below always
        ' start from the full list for the current gun. They never stack on the removals of an
        ' earlier first pick.
        PriPerk2.Items.Clear()
        ' Before any gun has been picked, the snapshot is still the empty array from the field
        ' initializer. PriPerk2 then ends up empty, and every Remove below finds nothing.
        PriPerk2.Items.AddRange(priPerk2Items)
        ' The saved second pick is put back before the removals run. If it is one of the entries
        ' the new first pick removes, it is selected again here and then taken out of the list by
        ' a Remove below.
        PriPerk2.SelectedItem = secondAttachment
        ' Matching is on the entry text, so each string here must equal the text the gun handler
        ' adds. When no branch matches, ImgAuf keeps its previous picture.
        If PriPerk1.SelectedItem = "Red Dot Sight" Then
            ' Each block sets the picture and trims the list from the same text test. Renaming a
            ' list entry therefore means changing this string, the gun handler's Add string and
            ' the save handler's string together.
            ImgAuf.Image = My.Resources.reddot
            ' Any of the six sights removes all six sights from the second list, itself included,
            ' so only one sight can be fitted. Every other attachment removes only its own entry.
            PriPerk2.Items.Remove("Red Dot Sight")  'Kein selber Attachment möglich!
            ' Remove matches by equality, so these literals find the string entries the gun
            ' handler added. For a nine-entry gun all six sights are present. With MP5 loaded,
            ' picking "ACOG Scope" leaves three entries: Silencer, Rapid Fire and Extended Mags.
            ' Picking "Silencer" afterwards rebuilds all nine first and removes only Silencer,
            ' leaving eight.
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If

        If PriPerk1.SelectedItem = "HAMR Scope" Then
            ImgAuf.Image = My.Resources.hamr
            PriPerk2.Items.Remove("Red Dot Sight")  'Kein selber Attachment möglich!
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If
        ' Non-sight attachments remove only their own text. Any sight can still be combined with
        ' any of them in the second list.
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
            PriPerk2.Items.Remove("Red Dot Sight")  'Kein selber Attachment möglich!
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
            PriPerk2.Items.Remove("Red Dot Sight")  'Kein selber Attachment möglich!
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
            PriPerk2.Items.Remove("Red Dot Sight")  'Kein selber Attachment möglich!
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
        ' Thermal is grouped with the sights here. Picking it removes all six sight entries, just
        ' as a sight pick removes Thermal.
        If PriPerk1.SelectedItem = "Thermal" Then
            ImgAuf.Image = My.Resources.Thermal
            PriPerk2.Items.Remove("Red Dot Sight")  'Kein selber Attachment möglich!
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If
        ' Rapid Fire is the last test. Since each block is a separate If, a text matching an
        ' earlier block is still compared here, with no effect.
        If PriPerk1.SelectedItem = "Rapid Fire" Then
            ImgAuf.Image = My.Resources.Rapid
            PriPerk2.Items.Remove("Rapid Fire")
        End If

    End Sub


    ''' <summary>
    ''' Only "Attachment" shows the second attachment list; every other proficiency handled here
    ''' hides it. An entry with no branch leaves both the visibility and the
    ''' picture as they were.
    ''' </summary>
    Private Sub PriFertig_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles PriFertig.SelectedIndexChanged
        ' "Attachment" is the only entry that sets Visible to True. After a gun pick, the second
        ' attachment list stays hidden until this entry is chosen.
        If PriFertig.SelectedItem = "Attachment" Then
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

        ' "Finish" is the only entry that clears ImgFert rather than loading a picture. It is also
        ' the first entry each gun adds to PriFertig.
        If PriFertig.SelectedItem = "Finish" Then
            PriPerk2.Visible = False
            ImgFert.Image = Nothing
        End If
    End Sub

#Region "SuBMA"
    ''' <summary>
    ''' All six guns fill the same three lists in the same order and differ only in the picture. A
    ''' list change has to be made in every branch to keep the guns alike.
    ''' </summary>
    Private Sub SuBMA_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles SuBMA.SelectedIndexChanged
        ' The gun text picks one of six blocks that differ only in the ImgPri resource. A text
        ' matching none of them skips all six but still reaches the Nothing checks and the
        ' snapshot at the end.
        If SuBMA.SelectedItem = "MP5" Then
            ImgPri.Image = My.Resources.mp5
            ' Clear before adding, or choosing a gun a second time would list every entry twice.
            PriFertig.Items.Clear()
            ' The Add order sets the display order, so "Finish" sits at index 0 for every gun.
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")
            ' After the Clear the index is -1, so selecting "Stability" changes the index and
            ' raises PriFertig_SelectedIndexChanged. That handler hides PriPerk2 and shows the
            ' Stability picture, so each gun pick starts with the second list hidden.
            PriFertig.SelectedItem = "Stability"

            ' The first attachment list gets the same nine entries as the second, so each first
            ' choice has a matching entry to remove from the second.
            PriPerk1.Items.Clear()
            ' PriPerk1 and PriPerk2 are filled in the same order with the same texts, so an
            ' entry's index is the same in both lists right after a gun pick.
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

            ' Refilling the second list here undoes every removal made by earlier attachment
            ' choices, so each gun starts with all nine entries again.
            PriPerk2.Items.Clear()
            ' This fresh fill is what the snapshot at the end of the method copies. Any change to
            ' these nine entries changes what every later first attachment pick rebuilds from.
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

        If SuBMA.SelectedItem = "UMP45" Then
            ' Only the resource differs from the MP5 block. The three fills below must be kept
            ' identical to the other five guns.
            ImgPri.Image = My.Resources.ump45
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
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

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
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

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
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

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
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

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
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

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
        ' A matched gun block has just cleared PriPerk1, so it has no selection and the first
        ' attachment picture is removed. When no gun block matched, PriPerk1 keeps its selection
        ' and ImgAuf keeps its picture.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        ' The same check for the second list. In the shown code ImgAuf2 is only ever cleared here
        ' and never given a picture.
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If


        ' The snapshot is taken after the refill, so it holds the gun's nine entries. If no gun
        ' block matched, it copies PriPerk2 as it stands, including entries a first attachment
        ' pick removed. ToArray builds a new array, so later Clear calls on PriPerk2 do not empty
        ' it.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub
#End Region
End Class
