' Builds a submachine-gun loadout from linked lists on the form. Picking a gun in SuBMA shows its
' picture and reloads PriFertig, PriPerk1 and PriPerk2, then saves PriPerk2's entries in
' priPerk2Items. Picking a first attachment in PriPerk1 refills PriPerk2 from that saved copy and
' removes any entries that clash with the pick. Picking in PriFertig shows a picture and decides
' whether PriPerk2 is visible at all. The gun pick has to run first: until it does, the saved copy
' is empty, and a first-attachment pick leaves PriPerk2 with no entries.
Partial Public Class Team1Classe1
    Inherits System.Windows.Forms.Form

    ' PriPerk2's entries as the last gun pick loaded them.
    Private priPerk2Items As Object() = {}

    ''' <summary>
    ''' Each pick starts again from the list the gun pick loaded into PriPerk2, so only the current
    ''' pick's removals hold. Take the nine-item list: picking "Red Dot Sight" leaves 3 entries, and
    ''' then picking "Silencer" leaves 8 (all but "Silencer").
    ''' </summary>
    Private Sub PriPerk1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles PriPerk1.SelectedIndexChanged
        ' Put back what the previous first attachment took out; the second slot keeps its pick.
        Dim secondAttachment As Object = PriPerk2.SelectedItem
        ' Clearing and refilling, rather than adding back single items, keeps the order the gun
        ' pick gave the list and wipes out the removals of every earlier pick.
        PriPerk2.Items.Clear()
        ' priPerk2Items stays empty until a gun is picked in SuBMA, so a pick made here before
        ' that leaves PriPerk2 empty.
        PriPerk2.Items.AddRange(priPerk2Items)
        ' The earlier second-slot pick is set back only once the full list is in place; if a
        ' branch below removes that same text, it drops out of the list again.
        PriPerk2.SelectedItem = secondAttachment
        ' Red Dot, HAMR, ACOG, Holographic, Hybrid and Thermal form one group: picking any of them
        ' removes all six from PriPerk2, so the two slots never both hold one of them. From the
        ' nine-item list, this leaves Silencer, Rapid Fire and Extended Mags. With nothing
        ' selected, no branch matches, and ImgAuf keeps its image.
        If PriPerk1.SelectedItem = "Red Dot Sight" Then
            ImgAuf.Image = My.Resources.reddot
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")


        End If
        ' Same group removal as Red Dot Sight; only the picture differs.
        If PriPerk1.SelectedItem = "HAMR Scope" Then
            ImgAuf.Image = My.Resources.hamr
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")


        End If
        ' Attachments outside the sight group remove only their own text, so the second slot can
        ' take anything else, including a sight.
        If PriPerk1.SelectedItem = "Silencer" Then
            ImgAuf.Image = My.Resources.Silencer
            PriPerk2.Items.Remove("Silencer")

        End If
        ' Grip, Grenade Launcher, Heartbeat Sensor and Shoutgun are not among the nine entries any
        ' gun pick here loads, so these branches match only when PriPerk1 holds such a text.
        ' Removing a text that is not in the list leaves the list unchanged.
        If PriPerk1.SelectedItem = "Grip" Then
            ImgAuf.Image = My.Resources.griff
            PriPerk2.Items.Remove("Grip")

        End If
        If PriPerk1.SelectedItem = "Grenade Launcher" Then
            ImgAuf.Image = My.Resources.granad
            PriPerk2.Items.Remove("Grenade Launcher")

        End If
        ' ACOG Scope removes the whole sight group, including itself, exactly as the other five
        ' sight branches do.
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
        ' Hybrid Sight is in the group too, so picking it also removes Thermal and every other
        ' sight from PriPerk2.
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
        ' Thermal counts as part of the sight group. It removes all six group texts, the same as
        ' picking any scope.
        If PriPerk1.SelectedItem = "Thermal" Then
            ImgAuf.Image = My.Resources.Thermal
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")

        End If
        ' Rapid Fire removes only itself. From the nine-item list, eight entries remain for the
        ' second slot.
        If PriPerk1.SelectedItem = "Rapid Fire" Then
            ImgAuf.Image = My.Resources.Rapid
            PriPerk2.Items.Remove("Rapid Fire")

        End If
    End Sub

    ''' <summary>
    ''' An item with no branch here leaves both the visibility of PriPerk2 and
    ''' ImgFert as they were. The branches are separate Ifs, so each text needs its own block.
    ''' </summary>
    Private Sub PriFertig_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles PriFertig.SelectedIndexChanged
        ' Attachment is the only branch that sets PriPerk2 visible, so the second attachment slot
        ' can be seen only while Attachment is the chosen entry.
        If PriFertig.SelectedItem = "Attachment" Then
            PriPerk2.Visible = True ' Made Visible
            ImgFert.Image = My.Resources.attachmensts
        End If
        ' Each of the other named entries hides PriPerk2, but its items and selection stay as they
        ' are, and they show again if Attachment is picked later.
        If PriFertig.SelectedItem = "Breath" Then
            PriPerk2.Visible = False ' Made Invisible
            ImgFert.Image = My.Resources.breat
        End If
        If PriFertig.SelectedItem = "Damage" Then
            PriPerk2.Visible = False ' Made Invisible
            ImgFert.Image = My.Resources.damage
        End If
        If PriFertig.SelectedItem = "Focus" Then
            PriPerk2.Visible = False ' Made Invisible
            ImgFert.Image = My.Resources.focus
        End If
        If PriFertig.SelectedItem = "Impact" Then
            PriPerk2.Visible = False ' Made Invisible
            ImgFert.Image = My.Resources.impact
        End If
        If PriFertig.SelectedItem = "Kick" Then
            PriPerk2.Visible = False ' Made Invisible
            ImgFert.Image = My.Resources.Kick
        End If
        If PriFertig.SelectedItem = "Melee" Then
            PriPerk2.Visible = False ' Made Invisible
            ImgFert.Image = My.Resources.melee
        End If
        If PriFertig.SelectedItem = "Range" Then
            PriPerk2.Visible = False ' Made Invisible
            ImgFert.Image = My.Resources.Range
        End If
        If PriFertig.SelectedItem = "Speed" Then
            PriPerk2.Visible = False ' Made Invisible
            ImgFert.Image = My.Resources.speed
        End If
        If PriFertig.SelectedItem = "Stability" Then
            PriPerk2.Visible = False ' Made Invisible
            ImgFert.Image = My.Resources.Stability
        End If

        ' Finish hides the second slot like the others but shows no picture at all, which leaves
        ' ImgFert blank.
        If PriFertig.SelectedItem = "Finish" Then
            PriPerk2.Visible = False
            ImgFert.Image = Nothing
        End If


    End Sub

    ''' <summary>
    ''' The six gun branches differ only in the ImgPri picture. Each one loads the same seven
    ''' PriFertig entries and the same nine attachments into both slots, so a change to the lists
    ''' has to be made in all six.
    ''' </summary>
    Private Sub SuBMA_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles SuBMA.SelectedIndexChanged ' PRI Gewehr
        If SuBMA.SelectedItem = "MP5" Then
            ImgPri.Image = My.Resources.mp5
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")

            ' Setting the selection raises PriFertig_SelectedIndexChanged, whose Stability branch
            ' hides PriPerk2 and shows the Stability image. After a gun pick, the second slot
            ' therefore stays hidden until Attachment is chosen.
            PriFertig.SelectedItem = "Stability"


            ' PriPerk1 gets the same nine texts as PriPerk2. The pruning in
            ' PriPerk1_SelectedIndexChanged is written against these texts.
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


            ' PriPerk2 is cleared and filled last. It ends up with all nine entries, whatever
            ' PriPerk1's handler did to it earlier during this reload.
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
        If SuBMA.SelectedItem = "UMP45" Then
            ImgPri.Image = My.Resources.ump45
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")

            ' As with MP5, this selection sets off the PriFertig handler and hides PriPerk2 before
            ' the attachment lists are reloaded.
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
            ' As in the other gun branches, PriFertig is filled and then preselected on Stability
            ' before the attachment lists are reloaded.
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
            ' Same seven PriFertig entries and the same Stability preselection as every other gun
            ' branch.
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

            ' PM-9 loads exactly the same lists as the other five guns; only ImgPri changes.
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
            ' MP7 likewise preselects Stability, so PriPerk2 starts hidden after this gun pick.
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
        ' Clearing the lists also clears their selections, so after any gun branch both attachment
        ' pictures go blank. If SuBMA's text matched no branch, the current picks and their
        ' pictures are kept.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        ' ImgAuf2 is cleared here only when nothing is selected in PriPerk2; no other code in this
        ' class sets it.
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If

        ' The copy is taken after the lists are filled, and PriPerk1_SelectedIndexChanged restores
        ' PriPerk2 from it. If no gun branch ran, it records PriPerk2 as it stands, including any
        ' entries a first-attachment pick removed, so later picks cannot bring those entries back.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub
End Class
