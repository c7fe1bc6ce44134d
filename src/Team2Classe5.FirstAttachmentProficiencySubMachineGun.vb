' Drives a submachine gun loadout picker built from linked combo boxes and their pictures. Picking
' a gun in SuBMA fills the proficiency list PriFertig and both attachment lists, selects
' Stability, and stores a copy of PriPerk2's entries in priPerk2Items. Picking a first attachment
' in PriPerk1 rebuilds PriPerk2 from that stored copy and then takes out the entries tied to the
' first pick. Picking a proficiency in PriFertig decides whether PriPerk2 is shown. The gun
' handler is therefore what sets up the lists and the stored copy that the other two handlers work
' from.
Partial Public Class Team2Classe5
    Inherits System.Windows.Forms.Form

    ' PriPerk2's entries as the last gun pick loaded them.
    Private priPerk2Items As Object() = {}

    ''' <summary>
    ''' Each pick first puts back the entries that the previous pick took out of PriPerk2. For
    ''' example, choosing Red Dot Sight and then Silencer in PriPerk1 leaves PriPerk2 with every
    ''' entry but Silencer. The blocks are separate Ifs rather than ElseIf, so every test runs on
    ''' each change. When nothing is selected, no test matches, the picture stays
    ''' and PriPerk2 holds its full list.
    ''' </summary>
    Private Sub PriPerk1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriPerk1.SelectedIndexChanged
        ' Put back what the previous first attachment took out; the second slot keeps its pick.
        Dim secondAttachment As Object = PriPerk2.SelectedItem
        ' The second pick is read before Clear because clearing the items also drops the
        ' selection. Setting it again after AddRange lets the rebuilt list show it once more.
        PriPerk2.Items.Clear()
        ' priPerk2Items is a separate array, so the Clear above leaves it intact. It starts empty,
        ' so if a first attachment is picked before any gun has loaded, this leaves PriPerk2 with
        ' no entries.
        PriPerk2.Items.AddRange(priPerk2Items)
        PriPerk2.SelectedItem = secondAttachment

        ' Each of the six sights and scopes, Thermal included, takes all six out of PriPerk2, so
        ' PriPerk2 offers none of them while PriPerk1 holds one. A gun loads nine entries, and
        ' picking Red Dot Sight leaves three of them: Silencer, Rapid Fire and Extended Mags.
        If PriPerk1.SelectedItem = "Red Dot Sight" Then
            ImgAuf.Image = My.Resources.reddot
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If
        If PriPerk1.SelectedItem = "HAMR Scope" Then
            ImgAuf.Image = My.Resources.hamr
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If
        ' Picks outside the sight group remove only their own entry, so the same attachment can't
        ' be offered in both slots.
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
        ' ACOG Scope takes out the same six entries as the other sights. When the list is rebuilt
        ' for the next pick, those entries come back.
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
        ' Grip is tested a second time here. Both blocks run, so this one sets the same picture
        ' again, and its Remove finds no Grip entry left to take out, which changes nothing.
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
        ' Thermal is grouped with the sights and removes the same six entries, itself included.
        If PriPerk1.SelectedItem = "Thermal" Then
            ImgAuf.Image = My.Resources.Thermal
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If
        ' Rapid Fire removes only itself. From a nine-entry list, eight entries remain for the
        ' second slot.
        If PriPerk1.SelectedItem = "Rapid Fire" Then
            ImgAuf.Image = My.Resources.Rapid
            PriPerk2.Items.Remove("Rapid Fire")
        End If
    End Sub

    ''' <summary>
    ''' Only "Attachment" shows the second attachment list; every other handled proficiency hides
    ''' it. Entries without a branch here leave both the visibility and the
    ''' picture as they were.
    ''' </summary>
    Private Sub PriFertig_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriFertig.SelectedIndexChanged

        ' Only visibility changes here. PriPerk2's entries and selection stay as they are, so
        ' switching away from Attachment and back shows the same second pick again.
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
        ' The gun handler selects this entry after each gun load. Every newly picked gun therefore
        ' starts with PriPerk2 hidden and the Stability picture in ImgFert.
        If PriFertig.SelectedItem = "Stability" Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.Stability
        End If

        ' Finish hides PriPerk2 like the other non-Attachment entries, but it clears ImgFert
        ' instead of showing a picture.
        If PriFertig.SelectedItem = "Finish" Then
            PriPerk2.Visible = False
            ImgFert.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Handles a gun pick in SuBMA. Each of the six named guns loads the same seven proficiencies
    ''' and the same nine entries into both attachment lists, and the guns differ only in the ImgPri
    ''' picture. A name with no branch leaves all the lists as they were. The picture checks and the
    ''' snapshot after the branches run on every selection.
    ''' </summary>
    Private Sub SuBMA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuBMA.SelectedIndexChanged

        ' Each branch is keyed on SuBMA's entry text. Renaming an entry in SuBMA without changing
        ' the string here leaves that gun unhandled.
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
            ' Setting the selection raises PriFertig_SelectedIndexChanged. That handler hides
            ' PriPerk2 and shows the Stability picture before the attachment lists are refilled
            ' below.
            PriFertig.SelectedItem = "Stability"
            ' Clearing PriPerk1 also drops its selection. This is what lets the check after the
            ' branches blank ImgAuf for every gun.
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
            ' PriPerk2 is loaded here, when a gun is picked, and kept at the end of this handler
            ' as the list that each PriPerk1 pick starts from. Refilling it after
            ' PriPerk1 is cleared gives each new gun the full nine-entry second list again.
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
        ' UMP45 follows the same steps as MP5 with its own picture. A change to the proficiency or
        ' attachment lists has to be made in every gun's block to keep the guns consistent.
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
        ' MP7 is the last branch. The tests are separate Ifs, so each one runs, but the six names
        ' differ, so at most one can match.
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
        ' After a matched gun, both attachment lists were just cleared along with their
        ' selections. Both pictures are blanked so they don't keep showing attachments from the
        ' previous gun.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If
        ' ToArray copies the entries into a new array, so the Clear calls on PriPerk2 in the
        ' PriPerk1 handler don't empty this snapshot. For a matched gun it holds the nine entries
        ' just added. For a name with no branch, it is taken from PriPerk2 as it stands, including
        ' any entries the current first attachment has removed.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub
End Class
