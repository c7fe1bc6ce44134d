Partial Public Class Team1Classe5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the chosen shotgun's picture and refills the proficiency list and both attachment
    ''' lists. All six shotgun branches load identical lists and differ only in the picture, so any
    ''' change to the shotgun choices has to be repeated in every branch.
    ''' </summary>
    Private Sub Shoutgun_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shoutgun.SelectedIndexChanged
        ' When nothing is selected, SelectedItem is Nothing, which Visual Basic compares as an
        ' empty string. No branch then matches, and the picture and lists keep whatever the last
        ' handler put there.
        If Shoutgun.SelectedItem = "USAS12" Then
            ' ImgPri is also set by the Sniper and lightMa handlers, so the picture shows the
            ' weapon from whichever of the three boxes last changed to a name that one of them
            ' matches.
            ImgPri.Image = My.Resources.usas12
            ' Clearing first matters on every refill. Without it, each new selection would append
            ' another seven proficiencies to the entries already in the list.
            PriFertig.Items.Clear()
            ' PriFertig is shared the same way. A shotgun change replaces a sniper or light
            ' machine gun list of eight proficiencies with this one of seven, indexes 0 to 6.
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Focis")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Damage")
            ' The selection is set only after the list is filled, because it can only pick an
            ' entry already in Items. "Finish" is the first entry added, index 0.
            PriFertig.SelectedItem = "Finish"
            ' For shotguns both attachment slots get the same five choices in the same order. An
            ' index therefore names the same attachment in either slot.
            PriPerk1.Items.Clear()
            ' Items.Clear on a combo box also drops its selection, so after this line
            ' PriPerk1.SelectedItem is Nothing until the user picks again. The check after the
            ' last branch relies on that.
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Holographic Sight")
            ' "Extended Mags" sits at index 4 here but at index 3 in the sniper lists. An
            ' attachment index kept from one weapon class names a different attachment after
            ' switching to another class.
            PriPerk1.Items.Add("Extended Mags")
            ' The attachment lists are refilled without any selection set by this code, unlike
            ' PriFertig.
            PriPerk2.Items.Clear()
            ' Clearing PriPerk2 drops its selection as well, so ImgAuf2 is emptied further down
            ' whenever any shotgun branch ran.
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Extended Mags")
        End If

        ' These tests are separate Ifs rather than ElseIf. Every literal is distinct, so at most
        ' one block runs per change; a repeated literal would make a later block overwrite an
        ' earlier one.
        If Shoutgun.SelectedItem = "KSG12" Then
            ' Moving from USAS12 to KSG12 still clears and reloads all three lists with identical
            ' entries. PriFertig returns to "Finish", and any attachment chosen for the previous
            ' shotgun is dropped.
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

        ' The hyphen is part of the match. An item text written as "SPAS12" would reach no branch
        ' here and leave the previous weapon's picture and lists in place.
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

        ' Under Option Compare Binary, the Visual Basic default, this comparison is
        ' case-sensitive, so an item text of "Striker" would not match.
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

        ' This is the last shotgun test. After it the handler goes straight to the image-clearing
        ' checks, whether or not any block above matched.
        If Shoutgun.SelectedItem = "MODELL1887" Then
            ' Resource names do not follow the item text (MODELL1887 shows _1187). A new weapon
            ' therefore needs its resource property named here explicitly.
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
        ' When a branch above ran, the Clear on PriPerk1 has emptied its selection, so this test
        ' is true and ImgAuf loses the old attachment picture. When no branch matched, the old
        ' selection and its picture stay together.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        ' The second slot gets the same rule. ImgAuf2 is emptied only when PriPerk2 has no
        ' selection, so the picture never outlives the selection it belonged to after a refill.
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If

        ' Cast(Of Object) is needed because combo box Items is a non-generic collection, and
        ' ToArray then builds a new array of the entries as they stand now. After any shotgun
        ' branch the array holds five entries; when nothing matched, it repeats the unchanged old
        ' list.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub

    ''' <summary>
    ''' Same pattern for sniper rifles, with their own proficiency and attachment sets. The six
    ''' branches differ only in the picture, so edits to the lists must be made in each of them.
    ''' </summary>
    Private Sub Sniper_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sniper.SelectedIndexChanged

        ' The literal must match the combo's item text exactly, including the dot in
        ' "BARETTKAL.50". A mismatch leaves the picture and lists unchanged.
        If Sniper.SelectedItem = "BARETTKAL.50" Then
            ' SelectedIndexChanged is raised only when the index actually changes. Re-picking the
            ' sniper that is already selected, after a shotgun change, does not run this handler,
            ' and ImgPri and the lists stay on the shotgun.
            ImgPri.Image = My.Resources.m82
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            ' The sniper proficiencies keep the shotgun's positions for "Finish", "Kick",
            ' "Attachment" and "Damage" (indexes 0, 1, 3 and 6). "Impact", "Focus" and "Speed"
            ' take the other three places.
            PriFertig.Items.Add("Impact")
            ' The sniper list has eight entries, indexes 0 to 7, one more than the shotgun list,
            ' with "Stability" added last at index 7.
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            ' Unlike the shotgun handler, the default here is the last entry, not "Finish", so
            ' after this line PriFertig.SelectedIndex is 7. The literal picks an entry only if it
            ' equals one of the added texts exactly.
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            ' Both sniper attachment slots get the same five choices in the same order, so an
            ' index means the same attachment in either slot.
            PriPerk1.Items.Add("ACOG Scope")
            ' "Silencer" keeps index 1 as in the shotgun lists, but index 0 changes from "Grip" to
            ' "ACOG Scope".
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            ' PriPerk2 receives the same five entries, so after a sniper change the snapshot at
            ' the end has five elements that line up one to one with PriPerk1.
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If

        ' The sniper handler never touches the Shoutgun or lightMa boxes. After a matching sniper
        ' choice, those boxes still show their earlier weapon while ImgPri and the lists now
        ' describe the sniper.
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

        ' Each sniper branch resets PriFertig to "Stability", so a proficiency picked for one
        ' rifle is lost when another rifle is chosen.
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
        ' For example, picking MSR after RSASS clears PriPerk1, so SelectedItem is Nothing and
        ' ImgAuf is emptied, even if the user had chosen the same attachment for both rifles.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If

        ' After a sniper branch the array holds the five sniper attachments, "ACOG Scope" through
        ' "Thermal", and replaces any earlier shotgun or machine gun snapshot.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub

    ''' <summary>
    ''' Same pattern for light machine guns. The five branches differ only in the picture, and in
    ''' each of them the two attachment slots differ by the "Rapid Fire" entry.
    ''' </summary>
    Private Sub lightMa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lightMa.SelectedIndexChanged
        ' As with the other weapon boxes, an item text that matches none of the five literals
        ' leaves ImgPri, PriFertig and both attachment lists exactly as the last matching handler
        ' left them.
        If lightMa.SelectedItem = "L86LSW" Then
            ' Here too the resource name (lg6lsw) is not derived from the item text "L86LSW", so
            ' it cannot be built from the selection.
            ImgPri.Image = My.Resources.lg6lsw
            ' PriFertig gets the same eight proficiencies as in the sniper handler, in the same
            ' order, and every change within either class resets the choice to "Stability" at
            ' index 7.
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
            ' Light machine gun slot 1 starts with "Red Dot Sight", so index 0 means a different
            ' attachment here than for shotguns ("Grip") or snipers ("ACOG Scope").
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            ' PriPerk1 gets twelve choices for light machine guns, while PriPerk2 below gets only
            ' eleven because "Rapid Fire" is left out of the second slot. From index 5 on, the two
            ' slots no longer line up: index 5 is "Rapid Fire" in slot 1 but "Heartbeat Sensor" in
            ' slot 2, so positions cannot be shared between them.
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            ' "Thermal" is index 11 in PriPerk1 but index 10 in PriPerk2. A choice stored by index
            ' must be looked up in the slot it came from.
            PriPerk1.Items.Add("Thermal")
            ' Clearing PriPerk2 here replaces a five-entry shotgun or sniper list with eleven
            ' entries. The snapshot taken at the end of the handler picks up this new count.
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

        ' Moving between two machine guns still clears both attachment slots and their pictures,
        ' even though the same entries come back.
        If lightMa.SelectedItem = "MG36" Then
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

        ' "PKPPECHNEG" is matched as one exact string. An item text with a space or hyphen would
        ' reach no branch and leave the previous weapon's picture and lists in place.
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

        ' With separate Ifs and no ElseIf, every change of lightMa evaluates all five comparisons,
        ' including the ones after a block that already matched.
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
        ' After any matched light machine gun branch, both ImgAuf and ImgAuf2 end up empty,
        ' because neither refilled slot is given a selection.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If

        ' The snapshot here holds eleven elements after any light machine gun branch, without
        ' "Rapid Fire". Code that reads priPerk2Items by index must not assume it lines up with
        ' PriPerk1.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub
End Class
