' Drives the submachine-gun loadout choices on the form through three selection handlers. Picking
' a gun in SuBMA shows its picture in ImgPri and refills PriFertig, PriPerk1 and PriPerk2 with
' fixed entries. It then preselects "Stability" in PriFertig and snapshots PriPerk2 into
' priPerk2Items. Picking in PriFertig sets ImgFert and shows PriPerk2 only for "Attachment".
' Picking in PriPerk1 sets ImgAuf and rebuilds PriPerk2 from that snapshot, minus the entries that
' clash with the first pick. So a gun pick has to run before PriPerk1's rebuild has anything to
' restore.
Option Strict Off
Option Explicit On
Partial Public Class Team1Classe3
    Inherits System.Windows.Forms.Form

    ' PriPerk2's entries as the last gun pick loaded them.
    Private priPerk2Items As Object() = {}

    ''' <summary>
    ''' Keeps the second attachment list free of clashes with the first pick. An optic removes all
    ''' six optics, so the two picks never hold two optics. Any other attachment removes only
    ''' itself, so the same attachment cannot be picked twice. Entries removed for the previous
    ''' pick are put back first, from the list the gun pick loaded.
    ''' </summary>
    Private Sub PriPerk1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriPerk1.SelectedIndexChanged
        ' Put back what the previous first attachment took out; the second slot keeps its pick.
        Dim secondAttachment As Object = PriPerk2.SelectedItem
        ' The list is rebuilt whole from the snapshot, so nothing about the previous first pick
        ' has to be remembered. Until a gun pick has run, priPerk2Items is still the empty array
        ' from its declaration. PriPerk2 then stays empty here, and the removals below find
        ' nothing.
        PriPerk2.Items.Clear()
        ' AddRange puts the snapshot's entries into Items without touching the array. The Remove
        ' calls below therefore shrink only the control's list, and each change of PriPerk1 starts
        ' again from the entries the gun pick loaded.
        PriPerk2.Items.AddRange(priPerk2Items)
        ' Items.Clear drops the selection, so the earlier second pick is selected again by value.
        ' This works because the refilled list holds the same strings.
        PriPerk2.SelectedItem = secondAttachment
        ' With Option Strict Off, SelectedItem is compared to the string by late binding. Each
        ' check is a separate If, not ElseIf, but one item can equal only one string, so at most
        ' one branch runs. A pick that matches no branch leaves ImgAuf unchanged and PriPerk2 full.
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
        ' A non-optic pick removes one name. With a gun from this file loaded, picking Silencer
        ' leaves PriPerk2 with eight entries, all six optics still among them.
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
        ' Rapid Fire is the last check, so whichever branch matched has set the final ImgAuf
        ' picture and PriPerk2 contents for this pick.
        If PriPerk1.SelectedItem = "Rapid Fire" Then
            ImgAuf.Image = My.Resources.Rapid
            PriPerk2.Items.Remove("Rapid Fire")

        End If
    End Sub

    ''' <summary>
    ''' Chooses the proficiency picture for ImgFert and ties PriPerk2's visibility to it. Only
    ''' "Attachment" shows the second attachment list; every other listed name hides it. Hiding does
    ''' not clear PriPerk2's entries or selection, which stay as they were. With Nothing selected,
    ''' for example right after Items.Clear, or with a name outside these checks, no branch runs, so
    ''' visibility and picture are left unchanged.
    ''' </summary>
    Private Sub PriFertig_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriFertig.SelectedIndexChanged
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

        ' "Finish" has no picture of its own, so ImgFert is blanked rather than keeping the
        ' previous proficiency picture.
        If PriFertig.SelectedItem = "Finish" Then
            PriPerk2.Visible = False
            ImgFert.Image = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Each gun block rebuilds the three dependent lists from scratch, so picks made for the
    ''' previous gun are dropped, not carried over. The six blocks differ only in the ImgPri
    ''' resource; the entries and their order are identical.
    ''' </summary>
    Private Sub SuBMA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuBMA.SelectedIndexChanged
        If SuBMA.SelectedItem = "MP5" Then
            ImgPri.Image = My.Resources.mp5
            ' Clearing first keeps a change of gun from appending a second copy of every entry.
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")
            ' Clear left PriFertig with no selection, so setting "Stability" changes the index and
            ' raises PriFertig_SelectedIndexChanged. That handler hides PriPerk2 and shows the
            ' Stability picture, so each of these gun picks starts with the second attachment list
            ' hidden.
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()    ' PRIPERK 1 Items y bg einfügen + selectiven Verwendung
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            ' PriPerk2 receives the same nine entries as PriPerk1, in the same order. This refill
            ' is what the snapshot at the end records and what PriPerk1's handler later restores.
            PriPerk2.Items.Clear() ' Wiederholung für Priperk2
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
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()    ' PRIPERK 1 Items y bg einfügen + selectiven Verwendung
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear() ' Wiederholung für Priperk2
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
            PriPerk1.Items.Clear()    ' PRIPERK 1 Items y bg einfügen + selectiven Verwendung
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear() ' Wiederholung für Priperk2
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
            PriPerk1.Items.Clear()    ' PRIPERK 1 Items y bg einfügen + selectiven Verwendung
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear() ' Wiederholung für Priperk2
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
            PriPerk1.Items.Clear()    ' PRIPERK 1 Items y bg einfügen + selectiven Verwendung
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear() ' Wiederholung für Priperk2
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
            PriPerk1.Items.Clear()    ' PRIPERK 1 Items y bg einfügen + selectiven Verwendung
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear() ' Wiederholung für Priperk2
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
        ' After any of the gun blocks, Items.Clear has left PriPerk1 with no selection, so ImgAuf
        ' is cleared for every listed gun. For a pick matching no gun, ImgAuf is cleared only if
        ' PriPerk1 had nothing selected already.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        ' ImgAuf2 is cleared on the same condition, judged by PriPerk2's selection.
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If

        ' The snapshot is taken last, after the refill, because PriPerk1's handler rebuilds
        ' PriPerk2 from it. Taken earlier, it would hold the previous gun's list, possibly already
        ' trimmed. Cast(Of Object).ToArray copies the entries into a new array, so later Remove
        ' calls on PriPerk2 do not shrink it. This line also runs when the pick matches no gun,
        ' and then records PriPerk2 as it stands at that moment.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub
End Class
