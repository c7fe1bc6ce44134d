Partial Public Class Team1Classe2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refills the shared picture and lists for the chosen shotgun. Each weapon has its own If
    ''' rather than an ElseIf chain; since the compared texts all differ, at most one block runs per
    ''' event. When the selection is cleared, SelectedItem is Nothing, which compares unequal to
    ''' every text here, so the previous weapon's picture and lists stay as they were.
    ''' </summary>
    Private Sub Shoutgun_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shoutgun.SelectedIndexChanged
        ' SelectedItem is typed Object, so this = is a late-bound comparison with a string. The
        ' literal must equal the item text exactly as it was added to the Shoutgun box; otherwise
        ' this block silently never runs.
        If Shoutgun.SelectedItem = "USAS12" Then
            ' ImgPri is also set by the Sniper and lightMa handlers, so it shows the primary
            ' weapon from whichever of the three lists changed last. A handler only runs when its
            ' own list's index changes, so re-clicking a shotgun that is already selected does not
            ' bring its picture back after a sniper rifle was shown.
            ImgPri.Image = My.Resources.usas12
            ' Clearing first is required because Items.Add appends. Without it, every weapon
            ' change would stack another copy of the list below the old one.
            PriFertig.Items.Clear()
            ' The shotgun proficiency list has seven entries with "Finish" at index 0, which is
            ' the entry chosen below. For a shotgun, PriFertig therefore ends with seven items and
            ' index 0 selected.
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Focis")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Damage")
            ' This must follow the Add calls, because selecting by value can only find an item
            ' already in the list, and Clear has just removed the previous selection.
            PriFertig.SelectedItem = "Finish"
            ' The attachment boxes get no default. After Clear they have nothing selected, so both
            ' slots must be picked again after every weapon change.
            Me.PriPerk1.Items.Clear()
            ' The shotgun attachment list has five entries, indices 0 to 4, and the same order is
            ' used for both slots.
            Me.PriPerk1.Items.Add("Grip")
            Me.PriPerk1.Items.Add("Silencer")
            Me.PriPerk1.Items.Add("Red Dot Sight")
            Me.PriPerk1.Items.Add("Holographic Sight")
            Me.PriPerk1.Items.Add("Extended Mags")
            ' The second slot is filled by its own Add calls rather than copied from the first, so
            ' the two lists can be changed independently.
            Me.PriPerk2.Items.Clear()
            ' Both slots get the same list, so the same attachment can be chosen in slot 1 and
            ' slot 2; nothing in this handler stops that.
            Me.PriPerk2.Items.Add("Grip")
            Me.PriPerk2.Items.Add("Silencer")
            Me.PriPerk2.Items.Add("Red Dot Sight")
            Me.PriPerk2.Items.Add("Holographic Sight")
            Me.PriPerk2.Items.Add("Extended Mags")
        End If
        ' This block sets the same three lists as the USAS12 block, and only the picture differs.
        ' Every shotgun block repeats the full lists, so a change to the shotgun options has to be
        ' made in all six blocks.
        If Shoutgun.SelectedItem = "KSG12" Then
            ' Only this resource name differs from the USAS12 block. Every other line sets the
            ' same three lists in the same order.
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
            Me.PriPerk1.Items.Clear()
            Me.PriPerk1.Items.Add("Grip")
            Me.PriPerk1.Items.Add("Silencer")
            Me.PriPerk1.Items.Add("Red Dot Sight")
            Me.PriPerk1.Items.Add("Holographic Sight")
            Me.PriPerk1.Items.Add("Extended Mags")
            Me.PriPerk2.Items.Clear()
            Me.PriPerk2.Items.Add("Grip")
            Me.PriPerk2.Items.Add("Silencer")
            Me.PriPerk2.Items.Add("Red Dot Sight")
            Me.PriPerk2.Items.Add("Holographic Sight")
            Me.PriPerk2.Items.Add("Extended Mags")
        End If
        ' The same three lists as USAS12 are built again, with a different picture.
        If Shoutgun.SelectedItem = "SPAS-12" Then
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
            Me.PriPerk1.Items.Clear()
            Me.PriPerk1.Items.Add("Grip")
            Me.PriPerk1.Items.Add("Silencer")
            Me.PriPerk1.Items.Add("Red Dot Sight")
            Me.PriPerk1.Items.Add("Holographic Sight")
            Me.PriPerk1.Items.Add("Extended Mags")
            Me.PriPerk2.Items.Clear()
            Me.PriPerk2.Items.Add("Grip")
            Me.PriPerk2.Items.Add("Silencer")
            Me.PriPerk2.Items.Add("Red Dot Sight")
            Me.PriPerk2.Items.Add("Holographic Sight")
            Me.PriPerk2.Items.Add("Extended Mags")
        End If
        ' Same lists as USAS12; only the picture differs.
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
            Me.PriPerk1.Items.Clear()
            Me.PriPerk1.Items.Add("Grip")
            Me.PriPerk1.Items.Add("Silencer")
            Me.PriPerk1.Items.Add("Red Dot Sight")
            Me.PriPerk1.Items.Add("Holographic Sight")
            Me.PriPerk1.Items.Add("Extended Mags")
            Me.PriPerk2.Items.Clear()
            Me.PriPerk2.Items.Add("Grip")
            Me.PriPerk2.Items.Add("Silencer")
            Me.PriPerk2.Items.Add("Red Dot Sight")
            Me.PriPerk2.Items.Add("Holographic Sight")
            Me.PriPerk2.Items.Add("Extended Mags")
        End If
        ' Same lists as USAS12; only the picture differs.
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
            Me.PriPerk1.Items.Clear()
            Me.PriPerk1.Items.Add("Grip")
            Me.PriPerk1.Items.Add("Silencer")
            Me.PriPerk1.Items.Add("Red Dot Sight")
            Me.PriPerk1.Items.Add("Holographic Sight")
            Me.PriPerk1.Items.Add("Extended Mags")
            Me.PriPerk2.Items.Clear()
            Me.PriPerk2.Items.Add("Grip")
            Me.PriPerk2.Items.Add("Silencer")
            Me.PriPerk2.Items.Add("Red Dot Sight")
            Me.PriPerk2.Items.Add("Holographic Sight")
            Me.PriPerk2.Items.Add("Extended Mags")
        End If
        ' Same lists as USAS12. This last block is followed by the shared clean-up that runs
        ' whether or not any block matched.
        If Shoutgun.SelectedItem = "MODELL1887" Then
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
            Me.PriPerk1.Items.Clear()
            Me.PriPerk1.Items.Add("Grip")
            Me.PriPerk1.Items.Add("Silencer")
            Me.PriPerk1.Items.Add("Red Dot Sight")
            Me.PriPerk1.Items.Add("Holographic Sight")
            Me.PriPerk1.Items.Add("Extended Mags")
            Me.PriPerk2.Items.Clear()
            Me.PriPerk2.Items.Add("Grip")
            Me.PriPerk2.Items.Add("Silencer")
            Me.PriPerk2.Items.Add("Red Dot Sight")
            Me.PriPerk2.Items.Add("Holographic Sight")
            Me.PriPerk2.Items.Add("Extended Mags")
        End If
        ' When a block above ran, PriPerk1.Items.Clear has removed the selection, so this test is
        ' true and ImgAuf is emptied on every weapon change. When no block ran, for example
        ' because the selection was cleared, PriPerk1 keeps its old selection and ImgAuf keeps its
        ' picture.
        If Me.PriPerk1.SelectedItem Is Nothing Then
            Me.ImgAuf.Image = Nothing
        End If
        ' This is the same rule for the second slot and ImgAuf2. The two checks are independent,
        ' so one slot's picture can be kept while the other is emptied, but only when no block
        ' above ran.
        If Me.PriPerk2.SelectedItem Is Nothing Then
            Me.ImgAuf2.Image = Nothing
        End If
        ' The current PriPerk2 entries are copied into a new array stored in the field
        ' priPerk2Items. PriPerk2.Items is a non-generic collection, so Cast(Of Object) is needed
        ' before ToArray. This runs after the lists are refilled, so for a matched shotgun the
        ' array holds five entries. Later changes to PriPerk2.Items do not change this array until
        ' the next call. When no block matched, the array is rebuilt from the unchanged list.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub
    ''' <summary>
    ''' Refills the shared picture and lists for the chosen sniper rifle, following the same pattern
    ''' as the shotgun handler. All six sniper blocks build identical lists, so an edit to them has
    ''' to be repeated in each block.
    ''' </summary>
    Private Sub Sniper_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sniper.SelectedIndexChanged
        ' The literal must match the item text in the Sniper box exactly, or this block never
        ' runs.
        If Sniper.SelectedItem = "BARETTKAL.50" Then
            ' ImgPri is shared with the shotgun and light machine gun handlers, so choosing a
            ' sniper rifle replaces the picture of whichever primary weapon was shown before.
            ImgPri.Image = My.Resources.m82
            ' The sniper proficiency list has eight entries and differs from the shotgun one in
            ' the third, fifth and sixth entries. The old entries are cleared first, so none of
            ' the shotgun proficiencies remain after switching.
            PriFertig.Items.Clear()
            ' Indices run from 0 to 7. "Impact" sits at index 2 here, where the shotgun list has
            ' "Focis", so code that reads PriFertig by index sees a different entry after changing
            ' weapon class.
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            ' The sniper default is "Stability", the eighth entry at index 7, not "Finish" as for
            ' shotguns. Switching from a shotgun therefore moves the PriFertig selection from
            ' index 0 of seven items to index 7 of eight items. This line must stay after the Add
            ' calls so that "Stability" is already in the list.
            PriFertig.SelectedItem = "Stability"
            ' Both attachment slots get the same five entries here. Clearing removes shotgun-only
            ' options such as Grip, so they are not offered once a sniper rifle is chosen.
            Me.PriPerk1.Items.Clear()
            ' The sniper list has five entries and includes "ACOG Scope", "Heartbeat Sensor" and
            ' "Thermal", which the shotgun list does not offer. "Silencer" and "Extended Mags"
            ' appear in both, at indices 1 and 4 here.
            Me.PriPerk1.Items.Add("ACOG Scope")
            Me.PriPerk1.Items.Add("Silencer")
            Me.PriPerk1.Items.Add("Heartbeat Sensor")
            Me.PriPerk1.Items.Add("Extended Mags")
            Me.PriPerk1.Items.Add("Thermal")
            ' Slot 2 is refilled with the same five entries in the same order, so a given index
            ' names the same attachment in both sniper slots.
            Me.PriPerk2.Items.Clear()
            Me.PriPerk2.Items.Add("ACOG Scope")
            Me.PriPerk2.Items.Add("Silencer")
            Me.PriPerk2.Items.Add("Heartbeat Sensor")
            Me.PriPerk2.Items.Add("Extended Mags")
            Me.PriPerk2.Items.Add("Thermal")
        End If
        ' Same lists and default as the first sniper block; only the picture differs.
        If Sniper.SelectedItem = "L118A" Then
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
            Me.PriPerk1.Items.Clear()
            Me.PriPerk1.Items.Add("ACOG Scope")
            Me.PriPerk1.Items.Add("Silencer")
            Me.PriPerk1.Items.Add("Heartbeat Sensor")
            Me.PriPerk1.Items.Add("Extended Mags")
            Me.PriPerk1.Items.Add("Thermal")
            Me.PriPerk2.Items.Clear()
            Me.PriPerk2.Items.Add("ACOG Scope")
            Me.PriPerk2.Items.Add("Silencer")
            Me.PriPerk2.Items.Add("Heartbeat Sensor")
            Me.PriPerk2.Items.Add("Extended Mags")
            Me.PriPerk2.Items.Add("Thermal")
        End If
        ' Same lists and default as the first sniper block; only the picture differs.
        If Sniper.SelectedItem = "DRAGUNOW" Then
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
            Me.PriPerk1.Items.Clear()
            Me.PriPerk1.Items.Add("ACOG Scope")
            Me.PriPerk1.Items.Add("Silencer")
            Me.PriPerk1.Items.Add("Heartbeat Sensor")
            Me.PriPerk1.Items.Add("Extended Mags")
            Me.PriPerk1.Items.Add("Thermal")
            Me.PriPerk2.Items.Clear()
            Me.PriPerk2.Items.Add("ACOG Scope")
            Me.PriPerk2.Items.Add("Silencer")
            Me.PriPerk2.Items.Add("Heartbeat Sensor")
            Me.PriPerk2.Items.Add("Extended Mags")
            Me.PriPerk2.Items.Add("Thermal")
        End If
        ' Same lists and default as the first sniper block; only the picture differs.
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
            Me.PriPerk1.Items.Clear()
            Me.PriPerk1.Items.Add("ACOG Scope")
            Me.PriPerk1.Items.Add("Silencer")
            Me.PriPerk1.Items.Add("Heartbeat Sensor")
            Me.PriPerk1.Items.Add("Extended Mags")
            Me.PriPerk1.Items.Add("Thermal")
            Me.PriPerk2.Items.Clear()
            Me.PriPerk2.Items.Add("ACOG Scope")
            Me.PriPerk2.Items.Add("Silencer")
            Me.PriPerk2.Items.Add("Heartbeat Sensor")
            Me.PriPerk2.Items.Add("Extended Mags")
            Me.PriPerk2.Items.Add("Thermal")
        End If
        ' Same lists and default as the first sniper block; only the picture differs.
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
            Me.PriPerk1.Items.Clear()
            Me.PriPerk1.Items.Add("ACOG Scope")
            Me.PriPerk1.Items.Add("Silencer")
            Me.PriPerk1.Items.Add("Heartbeat Sensor")
            Me.PriPerk1.Items.Add("Extended Mags")
            Me.PriPerk1.Items.Add("Thermal")
            Me.PriPerk2.Items.Clear()
            Me.PriPerk2.Items.Add("ACOG Scope")
            Me.PriPerk2.Items.Add("Silencer")
            Me.PriPerk2.Items.Add("Heartbeat Sensor")
            Me.PriPerk2.Items.Add("Extended Mags")
            Me.PriPerk2.Items.Add("Thermal")
        End If
        ' Same lists and default as the first sniper block. This is the last one before the shared
        ' clean-up.
        If Sniper.SelectedItem = "MSR" Then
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
            Me.PriPerk1.Items.Clear()
            Me.PriPerk1.Items.Add("ACOG Scope")
            Me.PriPerk1.Items.Add("Silencer")
            Me.PriPerk1.Items.Add("Heartbeat Sensor")
            Me.PriPerk1.Items.Add("Extended Mags")
            Me.PriPerk1.Items.Add("Thermal")
            Me.PriPerk2.Items.Clear()
            Me.PriPerk2.Items.Add("ACOG Scope")
            Me.PriPerk2.Items.Add("Silencer")
            Me.PriPerk2.Items.Add("Heartbeat Sensor")
            Me.PriPerk2.Items.Add("Extended Mags")
            Me.PriPerk2.Items.Add("Thermal")
        End If
        ' The Clear calls in any matched block leave PriPerk1 with no selection, so after choosing
        ' a sniper rifle ImgAuf is always emptied, and no attachment picture from the previous
        ' weapon stays visible.
        If Me.PriPerk1.SelectedItem Is Nothing Then
            Me.ImgAuf.Image = Nothing
        End If
        ' This is the same rule for slot 2 and ImgAuf2. It is checked separately from slot 1.
        If Me.PriPerk2.SelectedItem Is Nothing Then
            Me.ImgAuf2.Image = Nothing
        End If
        ' For a matched sniper rifle, the snapshot holds the five sniper attachments in list
        ' order. It is rebuilt on every call, including calls where no block matched.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub
    ''' <summary>
    ''' Refills the shared picture and lists for the chosen light machine gun. All five blocks in
    ''' this handler build identical lists, so an edit has to be repeated in each of them.
    ''' </summary>
    Private Sub lightMa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lightMa.SelectedIndexChanged
        ' The literal must match the item text in the lightMa box exactly, or this block never
        ' runs.
        If lightMa.SelectedItem = "L86LSW" Then
            ' ImgPri is shared with the shotgun and sniper handlers, so this replaces their
            ' picture.
            ImgPri.Image = My.Resources.lg6lsw
            PriFertig.Items.Clear()
            ' The light machine gun proficiencies are the same eight entries in the same order as
            ' the sniper ones. Code reading PriFertig by index sees the same entry for these two
            ' classes but not for shotguns.
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            ' The default is again "Stability" at index 7, chosen after the list is filled so the
            ' value can be found.
            PriFertig.SelectedItem = "Stability"
            ' The first attachment slot gets twelve entries, which is the longest list in this
            ' form.
            Me.PriPerk1.Items.Clear()
            ' Twelve entries go in, at indices 0 to 11. Apart from "Rapid Fire" at index 5, the
            ' order matches slot 2.
            Me.PriPerk1.Items.Add("Red Dot Sight")
            Me.PriPerk1.Items.Add("Silencer")
            Me.PriPerk1.Items.Add("Grip")
            Me.PriPerk1.Items.Add("Grenade Launcher")
            Me.PriPerk1.Items.Add("ACOG Scope")
            Me.PriPerk1.Items.Add("Rapid Fire")
            Me.PriPerk1.Items.Add("Heartbeat Sensor")
            Me.PriPerk1.Items.Add("Holographic Sight")
            ' The item text is "Shoutgun" as spelled here. Anything that compares against
            ' PriPerk1's text has to use this spelling.
            Me.PriPerk1.Items.Add("Shoutgun")
            Me.PriPerk1.Items.Add("Hybrid Sight")
            Me.PriPerk1.Items.Add("Extended Mags")
            Me.PriPerk1.Items.Add("Thermal")
            ' The second slot gets eleven entries from its own Add calls, with no "Rapid Fire", so
            ' it is not a copy of the first slot's list. Keep this in mind when editing either
            ' list.
            Me.PriPerk2.Items.Clear()
            ' Because slot 2 has no "Rapid Fire", every entry from index 5 on sits one index lower
            ' than in slot 1. For example, "Heartbeat Sensor" is index 6 in PriPerk1 but index 5
            ' in PriPerk2, and "Thermal" is 11 and 10. Index-based code must not assume the two
            ' slots line up for light machine guns.
            Me.PriPerk2.Items.Add("Red Dot Sight")
            Me.PriPerk2.Items.Add("Silencer")
            Me.PriPerk2.Items.Add("Grip")
            Me.PriPerk2.Items.Add("Grenade Launcher")
            Me.PriPerk2.Items.Add("ACOG Scope")
            Me.PriPerk2.Items.Add("Heartbeat Sensor")
            Me.PriPerk2.Items.Add("Holographic Sight")
            Me.PriPerk2.Items.Add("Shoutgun")
            Me.PriPerk2.Items.Add("Hybrid Sight")
            Me.PriPerk2.Items.Add("Extended Mags")
            Me.PriPerk2.Items.Add("Thermal")
        End If
        ' This block sets the same lists as the L86LSW block, and only the picture differs.
        If lightMa.SelectedItem = "MG36" Then
            ' Same lists and default as L86LSW; only the picture differs.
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
            Me.PriPerk1.Items.Clear()
            Me.PriPerk1.Items.Add("Red Dot Sight")
            Me.PriPerk1.Items.Add("Silencer")
            Me.PriPerk1.Items.Add("Grip")
            Me.PriPerk1.Items.Add("Grenade Launcher")
            Me.PriPerk1.Items.Add("ACOG Scope")
            Me.PriPerk1.Items.Add("Rapid Fire")
            Me.PriPerk1.Items.Add("Heartbeat Sensor")
            Me.PriPerk1.Items.Add("Holographic Sight")
            Me.PriPerk1.Items.Add("Shoutgun")
            Me.PriPerk1.Items.Add("Hybrid Sight")
            Me.PriPerk1.Items.Add("Extended Mags")
            Me.PriPerk1.Items.Add("Thermal")
            Me.PriPerk2.Items.Clear()
            Me.PriPerk2.Items.Add("Red Dot Sight")
            Me.PriPerk2.Items.Add("Silencer")
            Me.PriPerk2.Items.Add("Grip")
            Me.PriPerk2.Items.Add("Grenade Launcher")
            Me.PriPerk2.Items.Add("ACOG Scope")
            Me.PriPerk2.Items.Add("Heartbeat Sensor")
            Me.PriPerk2.Items.Add("Holographic Sight")
            Me.PriPerk2.Items.Add("Shoutgun")
            Me.PriPerk2.Items.Add("Hybrid Sight")
            Me.PriPerk2.Items.Add("Extended Mags")
            Me.PriPerk2.Items.Add("Thermal")
        End If
        ' This literal must match the lightMa item text exactly. Apart from that, the block builds
        ' the same lists as L86LSW.
        If lightMa.SelectedItem = "PKPPECHNEG" Then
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
            Me.PriPerk1.Items.Clear()
            Me.PriPerk1.Items.Add("Red Dot Sight")
            Me.PriPerk1.Items.Add("Silencer")
            Me.PriPerk1.Items.Add("Grip")
            Me.PriPerk1.Items.Add("Grenade Launcher")
            Me.PriPerk1.Items.Add("ACOG Scope")
            Me.PriPerk1.Items.Add("Rapid Fire")
            Me.PriPerk1.Items.Add("Heartbeat Sensor")
            Me.PriPerk1.Items.Add("Holographic Sight")
            Me.PriPerk1.Items.Add("Shoutgun")
            Me.PriPerk1.Items.Add("Hybrid Sight")
            Me.PriPerk1.Items.Add("Extended Mags")
            Me.PriPerk1.Items.Add("Thermal")
            Me.PriPerk2.Items.Clear()
            Me.PriPerk2.Items.Add("Red Dot Sight")
            Me.PriPerk2.Items.Add("Silencer")
            Me.PriPerk2.Items.Add("Grip")
            Me.PriPerk2.Items.Add("Grenade Launcher")
            Me.PriPerk2.Items.Add("ACOG Scope")
            Me.PriPerk2.Items.Add("Heartbeat Sensor")
            Me.PriPerk2.Items.Add("Holographic Sight")
            Me.PriPerk2.Items.Add("Shoutgun")
            Me.PriPerk2.Items.Add("Hybrid Sight")
            Me.PriPerk2.Items.Add("Extended Mags")
            Me.PriPerk2.Items.Add("Thermal")
        End If
        ' Same lists and default as L86LSW; only the picture differs.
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
            Me.PriPerk1.Items.Clear()
            Me.PriPerk1.Items.Add("Red Dot Sight")
            Me.PriPerk1.Items.Add("Silencer")
            Me.PriPerk1.Items.Add("Grip")
            Me.PriPerk1.Items.Add("Grenade Launcher")
            Me.PriPerk1.Items.Add("ACOG Scope")
            Me.PriPerk1.Items.Add("Rapid Fire")
            Me.PriPerk1.Items.Add("Heartbeat Sensor")
            Me.PriPerk1.Items.Add("Holographic Sight")
            Me.PriPerk1.Items.Add("Shoutgun")
            Me.PriPerk1.Items.Add("Hybrid Sight")
            Me.PriPerk1.Items.Add("Extended Mags")
            Me.PriPerk1.Items.Add("Thermal")
            Me.PriPerk2.Items.Clear()
            Me.PriPerk2.Items.Add("Red Dot Sight")
            Me.PriPerk2.Items.Add("Silencer")
            Me.PriPerk2.Items.Add("Grip")
            Me.PriPerk2.Items.Add("Grenade Launcher")
            Me.PriPerk2.Items.Add("ACOG Scope")
            Me.PriPerk2.Items.Add("Heartbeat Sensor")
            Me.PriPerk2.Items.Add("Holographic Sight")
            Me.PriPerk2.Items.Add("Shoutgun")
            Me.PriPerk2.Items.Add("Hybrid Sight")
            Me.PriPerk2.Items.Add("Extended Mags")
            Me.PriPerk2.Items.Add("Thermal")
        End If
        ' Same lists and default as L86LSW; this is the last weapon block in the handler.
        If lightMa.SelectedItem = "M60E4" Then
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

            ' Slot 1 again gets the twelve-entry list with "Rapid Fire" at index 5. The slot 2
            ' list below omits it, as in the other light machine gun blocks.
            Me.PriPerk1.Items.Clear()
            Me.PriPerk1.Items.Add("Red Dot Sight")
            Me.PriPerk1.Items.Add("Silencer")
            Me.PriPerk1.Items.Add("Grip")
            Me.PriPerk1.Items.Add("Grenade Launcher")
            Me.PriPerk1.Items.Add("ACOG Scope")
            Me.PriPerk1.Items.Add("Rapid Fire")
            Me.PriPerk1.Items.Add("Heartbeat Sensor")
            Me.PriPerk1.Items.Add("Holographic Sight")
            Me.PriPerk1.Items.Add("Shoutgun")
            Me.PriPerk1.Items.Add("Hybrid Sight")
            Me.PriPerk1.Items.Add("Extended Mags")
            Me.PriPerk1.Items.Add("Thermal")
            ' Slot 2 again gets eleven entries, so the one-index shift after index 4 holds here as
            ' well.
            Me.PriPerk2.Items.Clear()
            Me.PriPerk2.Items.Add("Red Dot Sight")
            Me.PriPerk2.Items.Add("Silencer")
            Me.PriPerk2.Items.Add("Grip")
            Me.PriPerk2.Items.Add("Grenade Launcher")
            Me.PriPerk2.Items.Add("ACOG Scope")
            Me.PriPerk2.Items.Add("Heartbeat Sensor")
            Me.PriPerk2.Items.Add("Holographic Sight")
            Me.PriPerk2.Items.Add("Shoutgun")
            Me.PriPerk2.Items.Add("Hybrid Sight")
            Me.PriPerk2.Items.Add("Extended Mags")
            Me.PriPerk2.Items.Add("Thermal")
        End If
        ' After a matched block, PriPerk1 has nothing selected, so ImgAuf is emptied. If lightMa's
        ' selection was cleared instead, no block ran and the old attachment picture stays.
        If Me.PriPerk1.SelectedItem Is Nothing Then
            Me.ImgAuf.Image = Nothing
        End If
        ' This is the same check for slot 2 and ImgAuf2. It is evaluated regardless of the result
        ' for slot 1.
        If Me.PriPerk2.SelectedItem Is Nothing Then
            Me.ImgAuf2.Image = Nothing
        End If
        ' For a matched light machine gun, the snapshot holds eleven entries, without "Rapid
        ' Fire", because it is taken from PriPerk2 rather than PriPerk1. It replaces whatever
        ' array the shotgun or sniper handler stored last.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub
End Class
