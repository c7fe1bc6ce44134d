' Picking a gun in SuBMA shows its picture, refills the proficiency list PriFertig and both
' attachment lists PriPerk1 and PriPerk2, preselects Stability and saves a copy of PriPerk2 in
' priPerk2Items. Each later pick in PriPerk1 rebuilds PriPerk2 from that copy and then strips
' whatever clashes with the first attachment. The copy is therefore taken at the end of the gun
' handler, after PriPerk2 is complete and PriPerk1 has been emptied. PriFertig's handler sets
' ImgFert and shows PriPerk2 only for Attachment. All three handlers compare SelectedItem with
' exact string literals, so text that differs by one character reaches no branch.
Partial Public Class Team2Classe3
    Inherits System.Windows.Forms.Form

    ' PriPerk2's entries as the last gun pick loaded them.
    Private priPerk2Items As Object() = {}

    ''' <summary>
    ''' Shows the picture of the first attachment and removes from PriPerk2 whatever clashes with
    ''' it. Picking a different first attachment first puts back what the earlier one removed.
    ''' </summary>
    Private Sub PriPerk1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriPerk1.SelectedIndexChanged
        ' Put back what the previous first attachment took out; the second slot keeps its pick.
        Dim secondAttachment As Object = PriPerk2.SelectedItem
        ' Rebuilding from the snapshot, rather than adding back single names, undoes every earlier
        ' removal in one step, whichever first attachment caused it. The snapshot is filled only
        ' by SuBMA_SelectedIndexChanged, and until a gun has been picked it is the empty array, so
        ' this leaves PriPerk2 empty.
        PriPerk2.Items.Clear()
        ' AddRange keeps the snapshot's order, so PriPerk2 reappears in the order the gun handler
        ' built it. The removals below act on the Items collection only and leave the array itself
        ' at its full length for the next pick.
        PriPerk2.Items.AddRange(priPerk2Items)
        ' The selection is restored before the removals run. When nothing was picked in PriPerk2,
        ' secondAttachment is Nothing and the list stays with no selection.
        PriPerk2.SelectedItem = secondAttachment
        ' The blocks are tested one after another with no ElseIf. A selection that matches no
        ' listed name, including Nothing, leaves ImgAuf and the restored PriPerk2 as they are. The
        ' six optics form one group: choosing any of them removes all six from PriPerk2, itself
        ' included. Example: from a gun's nine entries, picking Red Dot Sight leaves Silencer,
        ' Rapid Fire and Extended Mags.
        If PriPerk1.SelectedItem = "Red Dot Sight" Then
            ImgAuf.Image = My.Resources.reddot
            ' Names are matched as exact strings. They must stay identical to the text added to
            ' PriPerk2 in SuBMA_SelectedIndexChanged, or the clashing item silently stays in the
            ' list.
            PriPerk2.Items.Remove("Red Dot Sight")
            ' Removing a name that is not in the collection does nothing, so the order of these
            ' calls does not matter and a name already gone is simply skipped.
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If

        ' These are the same six removals as in the Red Dot Sight block. Adding an optic to the
        ' group means adding its Remove line to every optic block, or the pairing becomes
        ' one-sided.
        If PriPerk1.SelectedItem = "HAMR Scope" Then
            ImgAuf.Image = My.Resources.hamr
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If

        ' Non-optic attachments remove only their own name. This keeps one attachment from filling
        ' both slots while leaving every optic available. Example: nine entries minus Silencer
        ' leaves eight.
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

        ' Example: the nine snapshot entries minus Extended Mags leave eight, all six optics still
        ' among them.
        If PriPerk1.SelectedItem = "Extended Mags" Then
            ImgAuf.Image = My.Resources.Mags
            PriPerk2.Items.Remove("Extended Mags")
        End If

        ' Thermal counts as an optic here and takes the whole sight group out of PriPerk2, leaving
        ' three entries from a gun's nine.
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
    ''' Shows the proficiency picture and keeps the second attachment list visible only for
    ''' Attachment. Every other named proficiency hides PriPerk2. Finish has no picture, so
    ''' picking it also clears ImgFert.
    ''' </summary>
    Private Sub PriFertig_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriFertig.SelectedIndexChanged
        ' The tests are independent Ifs. A value named by none of them, such as Nothing while
        ' PriFertig is being refilled, leaves both PriPerk2's visibility and ImgFert as they were.
        If PriFertig.SelectedItem = "Attachment" Then
            ' Visibility is the only thing switched here. PriPerk2's items and selection are
            ' untouched, so hiding it keeps any second attachment already chosen.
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

        If PriFertig.SelectedItem = "Finish" Then
            PriPerk2.Visible = False
            ImgFert.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The six gun blocks differ only in the picture set on ImgPri, and all three lists get the
    ''' same entries in the same order. Inside a block, PriFertig is refilled and its default set
    ''' first, then PriPerk1 is emptied and refilled, then PriPerk2 is rebuilt. The PriPerk2
    ''' snapshot is taken only after all the blocks.
    ''' </summary>
    Private Sub SuBMA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuBMA.SelectedIndexChanged
        If SuBMA.SelectedItem = "MP5" Then
            ImgPri.Image = My.Resources.mp5
            ' Clearing first means the Stability assignment below always moves the selection from
            ' none to an entry. That raises SelectedIndexChanged and runs
            ' PriFertig_SelectedIndexChanged, so ImgFert shows Stability and PriPerk2 is hidden
            ' until Attachment is chosen.
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            ' Clearing PriPerk1 drops the first attachment pick. The end of this handler then clears
            ' ImgAuf.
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
            ' PriPerk2 is rebuilt after PriPerk1 has been cleared. Whatever PriPerk2 held before
            ' this point, filtered or not, is replaced by the full nine entries that the snapshot
            ' later stores.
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
        ' With no ElseIf, each name is still compared after a match. Only one block runs, because
        ' one SelectedItem can equal only one of these distinct literals.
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
        ' After any gun block both attachment lists have been cleared and have no selection, so
        ' both pictures are emptied. When SuBMA's selection matches none of the six names, the
        ' lists are untouched and a picture is cleared only if its list already had nothing
        ' selected.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If
        ' ToArray copies the current entries into a new array, so the removals
        ' PriPerk1_SelectedIndexChanged later makes on PriPerk2.Items do not shrink the snapshot.
        ' Because it is taken after the If blocks, it holds PriPerk2 exactly as it stands at the
        ' end of this handler, which for a matched gun is the full nine-entry list.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub
End Class
