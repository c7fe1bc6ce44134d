Partial Public Class Team2Classe4
    Inherits System.Windows.Forms.Form

    ' PriPerk2's entries as the last gun pick loaded them.
    Private priPerk2Items As Object() = {}

    ''' <summary>
    ''' Shows the picture for the first attachment and prunes the second list so the same slot
    ''' cannot be filled twice. Each selection first gives PriPerk2 back the full list of the last
    ''' gun choice.
    ''' </summary>
    Private Sub PriPerk1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriPerk1.SelectedIndexChanged
        ' Put back what the previous first attachment took out; the second slot keeps its pick.
        Dim secondAttachment As Object = PriPerk2.SelectedItem
        ' Clear also drops PriPerk2's selection, which is why it is saved on the line above.
        ' Worked example: picking Red Dot Sight first removes the six optics, so PriPerk2 keeps 3
        ' of its 9 entries (Silencer, Rapid Fire, Extended Mags). Switching the first slot to
        ' Silencer then restores all 9 from the snapshot and removes only Silencer, so 8 remain.
        PriPerk2.Items.Clear()
        ' The restore comes from the array captured when the gun was picked, not from a gun name.
        ' The array has to hold the full list at that moment for the pruning below to start from a
        ' clean set each time.
        PriPerk2.Items.AddRange(priPerk2Items)
        ' The restored pick can still be removed by the branch that runs next. For example, with
        ' Red Dot Sight as the second pick, switching the first slot to ACOG Scope removes Red Dot
        ' Sight from PriPerk2 again.
        PriPerk2.SelectedItem = secondAttachment
        ' Every sight or scope branch removes all six optics, Thermal included, from the second
        ' list. At most one optic can end up in the loadout. Keep the six names in step across all
        ' optic branches.
        If (PriPerk1.SelectedItem = "Red Dot Sight") Then
            ' ImgAuf shows only the first attachment. Each branch replaces the picture, and this
            ' handler never clears it; SuBMA_SelectedIndexChanged blanks it when PriPerk1 has no
            ' selection.
            ImgAuf.Image = My.Resources.reddot
            ' Items.Remove on a value that is not in the list does nothing. It is therefore
            ' harmless when the gun's list lacks one of the optics.
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If
        ' The branches are separate Ifs rather than ElseIf, so each one is tested on every call. A
        ' selection runs only the branches whose text it equals exactly.
        If (PriPerk1.SelectedItem = "HAMR Scope") Then
            ImgAuf.Image = My.Resources.hamr
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If
        ' Non-optic attachments remove only their own entry. The second list still offers every
        ' other choice, but not a duplicate.
        If (PriPerk1.SelectedItem = "Silencer") Then
            ImgAuf.Image = My.Resources.Silencer
            PriPerk2.Items.Remove("Silencer")
        End If
        ' A non-optic first pick leaves all six optics in PriPerk2, so an optic can still go in
        ' the second slot. For example, Grip first leaves 8 of the 9 gun entries, including every
        ' sight.
        If (PriPerk1.SelectedItem = "Grip") Then
            ImgAuf.Image = My.Resources.griff
            PriPerk2.Items.Remove("Grip")
        End If
        If (PriPerk1.SelectedItem = "Grenade Launcher") Then
            ImgAuf.Image = My.Resources.granad
            PriPerk2.Items.Remove("Grenade Launcher")
        End If
        If (PriPerk1.SelectedItem = "ACOG Scope") Then
            ImgAuf.Image = My.Resources.acog
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If
        If (PriPerk1.SelectedItem = "Heartbeat Sensor") Then
            ImgAuf.Image = My.Resources.Heartbeat
            PriPerk2.Items.Remove("Heartbeat Sensor")
        End If
        If (PriPerk1.SelectedItem = "Holographic Sight") Then
            ImgAuf.Image = My.Resources.Holographic
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If
        ' Grip appears a second time here. The Remove it repeats finds nothing left to remove, and
        ' the picture it sets is the same one.
        If (PriPerk1.SelectedItem = "Grip") Then
            ImgAuf.Image = My.Resources.griff
            PriPerk2.Items.Remove("Grip")
        End If
        If (PriPerk1.SelectedItem = "Shoutgun") Then
            ImgAuf.Image = My.Resources.MW3_Shotgun_attachment
            PriPerk2.Items.Remove("Shoutgun")
        End If
        If (PriPerk1.SelectedItem = "Hybrid Sight") Then
            ImgAuf.Image = My.Resources.Hybrid
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If
        If (PriPerk1.SelectedItem = "Extended Mags") Then
            ImgAuf.Image = My.Resources.Mags
            PriPerk2.Items.Remove("Extended Mags")
        End If
        ' Thermal is treated as an optic in both directions. Picking it removes every sight from
        ' the second list, and picking any sight removes Thermal.
        If (PriPerk1.SelectedItem = "Thermal") Then
            ImgAuf.Image = My.Resources.Thermal
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If
        ' Rapid Fire follows the single-removal rule. With it first, PriPerk2 keeps 8 entries,
        ' Silencer and Extended Mags among them.
        If (PriPerk1.SelectedItem = "Rapid Fire") Then
            ImgAuf.Image = My.Resources.Rapid
            PriPerk2.Items.Remove("Rapid Fire")
        End If

    End Sub

    ''' <summary>
    ''' The proficiency decides whether a second attachment slot exists. Only "Attachment" shows
    ''' PriPerk2, and each other listed proficiency hides it. Hiding does not clear PriPerk2's items
    ''' or its selection.
    ''' </summary>
    Private Sub PriFertig_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriFertig.SelectedIndexChanged
        ' When nothing is selected, SelectedItem is Nothing. In this comparison Nothing counts as
        ' an empty string, so no branch runs and visibility and picture stay as they were.
        If (PriFertig.SelectedItem = "Attachment") Then
            ' Showing PriPerk2 does not rebuild it; the control shows whatever items and selection
            ' PriPerk1's handler last left. Switching from another proficiency back to Attachment
            ' therefore brings back the earlier second pick.
            PriPerk2.Visible = True
            ImgFert.Image = My.Resources.attachmensts
        End If

        ' A selection equals at most one of these texts, so at most one picture is set. A name
        ' that none of them match leaves ImgFert and PriPerk2's visibility unchanged.
        If (PriFertig.SelectedItem = "Breath") Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.breat
        End If

        If (PriFertig.SelectedItem = "Damage") Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.damage
        End If

        If (PriFertig.SelectedItem = "Focus") Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.focus
        End If

        If (PriFertig.SelectedItem = "Impact") Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.impact
        End If

        If (PriFertig.SelectedItem = "Kick") Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.Kick
        End If

        If (PriFertig.SelectedItem = "Melee") Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.melee
        End If

        If (PriFertig.SelectedItem = "Range") Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.Range
        End If

        If (PriFertig.SelectedItem = "Speed") Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.speed
        End If

        If (PriFertig.SelectedItem = "Stability") Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.Stability
        End If

        ' Finish hides the second slot like the other non-Attachment choices, but it sets no
        ' picture, so ImgFert ends up blank.
        If (PriFertig.SelectedItem = "Finish") Then
            PriPerk2.Visible = False
            ImgFert.Image = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Picking a gun shows its picture and resets all three dependent lists. Stale proficiency or
    ''' attachment choices from the previous gun cannot carry over.
    ''' </summary>
    Private Sub SuBMA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuBMA.SelectedIndexChanged
        ' A selection that matches none of the gun branches rebuilds nothing, so all three lists
        ' keep the previous gun's entries and selections. The snapshot at the end of this method
        ' is still retaken in that case.
        If (SuBMA.SelectedItem = "MP5") Then
            ImgPri.Image = My.Resources.mp5

            ' Clearing before adding is required. Without it, switching guns would append a second
            ' copy of every entry.
            PriFertig.Items.Clear()
            ' Entries show in the order they are added here. Finish is first and Stability last,
            ' which is the one selected below.
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")
            ' Setting SelectedItem changes the index from the -1 left by Clear, which raises
            ' PriFertig_SelectedIndexChanged. That handler hides PriPerk2 and shows the Stability
            ' picture, so after every gun pick the second attachment slot stays hidden until
            ' Attachment is chosen.
            PriFertig.SelectedItem = "Stability"

            ' Clearing PriPerk1 leaves it without a selection. The Is Nothing check after the
            ' branches then blanks ImgAuf, so the old gun's attachment picture does not stay on
            ' screen.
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

            ' PriPerk2 is rebuilt after PriPerk1 and in full. This restores entries that earlier
            ' first-attachment selections removed. It must stay a separate full list, not a copy
            ' of PriPerk1, because its contents are edited independently.
            PriPerk2.Items.Clear()
            ' These are the same nine names, in the same order, as PriPerk1. The optic names must
            ' match the strings that PriPerk1_SelectedIndexChanged removes exactly, or that entry
            ' will not be pruned.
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

        ' Each gun branch repeats the same three lists and differs only in its picture. A change
        ' to the lists for one gun must be made in every branch to keep them alike.
        If (SuBMA.SelectedItem = "UMP45") Then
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

        ' As in the branches above, the gun name must equal SuBMA's entry exactly for this branch
        ' to run.
        If (SuBMA.SelectedItem = "PP90M1") Then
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

        If (SuBMA.SelectedItem = "P90") Then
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

        ' The hyphen is part of the compared text, so "PM-9" and "PM9" count as different
        ' selections.
        If (SuBMA.SelectedItem = "PM-9") Then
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

        If (SuBMA.SelectedItem = "MP7") Then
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
        ' After a matching gun branch this is always true, because Clear dropped the selection. It
        ' stays false when no branch matched and the old pick survived, and then the picture is
        ' kept.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        ' ImgAuf2 is blanked under the same rule as ImgAuf, based on PriPerk2's selection.
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If

        ' Cast and ToArray copy the current items into a new array. The Remove calls PriPerk1's
        ' handler later makes on PriPerk2 therefore leave this snapshot whole. The line runs after
        ' every branch, so it captures the list the matching branch just built, before any first
        ' attachment has pruned it.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub
End Class
