Partial Public Class Team2Classe1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever the shotgun selection changes, including changes made in code. Every shotgun
    ''' gets the same proficiency and attachment lists; only the picture differs per name.
    ''' </summary>
    Private Sub Shoutgun_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shoutgun.SelectedIndexChanged
        ' Each test compares the selected item with a fixed name, so the name here must equal the
        ' entry in the Shoutgun list or the branch never runs. If no name matches, the picture and
        ' all three lists keep what the last selection put there.
        If Shoutgun.SelectedItem = "USAS12" Then
            ' Every statement from here down to the End If after the PriPerk2 entries belongs to
            ' the USAS12 branch, even though most of them are indented at the outer level. ImgPri
            ' is also written by the sniper and machine-gun handlers, so whichever of the three
            ' combo boxes changed last decides the picture.
            ImgPri.Image = My.Resources.usas12
        ' Clearing first keeps the list from growing. Without it, picking a second shotgun would
        ' append a second copy of every entry.
        PriFertig.Items.Clear()
        ' The order of these calls fixes the positions after a shotgun pick: Finish 0, Kick 1,
        ' Focis 2, Attachment 3, Melee 4, Range 5, Damage 6. Moving a line here moves that entry's
        ' index for every shotgun branch that copies it.
        PriFertig.Items.Add("Finish")
        PriFertig.Items.Add("Kick")
        PriFertig.Items.Add("Focis")
        PriFertig.Items.Add("Attachment")
        PriFertig.Items.Add("Melee")
        PriFertig.Items.Add("Range")
        PriFertig.Items.Add("Damage")
        ' This has to follow the Add calls, because the box can only select an item already in its
        ' list. "Finish" is the first entry added, so the default lands on index 0.
        PriFertig.SelectedItem = "Finish"
        ' Clearing also drops the attachment chosen before, so a weapon change never carries an
        ' old attachment over.
        PriPerk1.Items.Clear()
        ' No SelectedItem is set on PriPerk1 or PriPerk2 after they are refilled, unlike
        ' PriFertig. Both slots are left with nothing selected, and the checks at the end of the
        ' handler rely on that to blank the attachment pictures.
        PriPerk1.Items.Add("Grip")
        PriPerk1.Items.Add("Silencer")
        PriPerk1.Items.Add("Red Dot Sight")
        PriPerk1.Items.Add("Holographic Sight")
        PriPerk1.Items.Add("Extended Mags")
        ' PriPerk2 gets the same five entries as PriPerk1 for every shotgun. An edit to one list
        ' needs the same edit in the other to keep the two slots alike.
        PriPerk2.Items.Clear()
        PriPerk2.Items.Add("Grip")
        PriPerk2.Items.Add("Silencer")
        PriPerk2.Items.Add("Red Dot Sight")
        PriPerk2.Items.Add("Holographic Sight")
        PriPerk2.Items.Add("Extended Mags")
    End If


        ' The tests are separate Ifs rather than ElseIf. Because the names differ, at most one
        ' branch runs per change, but every test is still evaluated.
        If Shoutgun.SelectedItem = "KSG12" Then
            ' The KSG12 body repeats the USAS12 body line for line; only the resource differs. The
            ' six shotgun branches (USAS12, KSG12, SPAS-12, AA-12, STRIKER, MODELL1887) each hold
            ' their own copy, so adding or renaming an entry means the same edit in all six.
            ImgPri.Image = My.Resources.ksg
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Focis")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Damage")
            ' The shotgun default is "Finish" at index 0. The sniper and machine-gun handlers
            ' choose "Stability" instead, so the default proficiency depends on which weapon class
            ' was picked last.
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


        ' SelectedItem is typed Object, so this = against a String compiles only with Option
        ' Strict Off and is resolved at run time as a string comparison. A cleared selection
        ' matches none of the names, and nothing in the branches runs.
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


        ' Inside a branch the picture and the three lists don't depend on each other, so their
        ' order can change. Within PriFertig, however, Clear must come before the Adds and the
        ' Adds before the SelectedItem assignment.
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


        ' The tested text is all capitals and must equal the item in the Shoutgun list as written.
        ' The resource property beside it is a separate lowercase name checked by the compiler.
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
        ' My.Resources property names start with an underscore when the resource name begins with
        ' a digit, because a Visual Basic identifier cannot start with one. Only this property
        ' name has to exist in the resources; it need not spell out the item text.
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
        ' After any matching branch, PriPerk1 was just cleared and refilled with no selection, so
        ' this test is true and ImgAuf is blanked. That keeps the attachment picture of the
        ' previous weapon from staying on screen. When no branch matched, the old selection
        ' survives and ImgAuf keeps its picture.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        ' The second slot has its own picture box, so it gets its own test rather than sharing the
        ' PriPerk1 result.
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If

        ' ToArray builds a new array from the current PriPerk2 entries, so later Clear or Add
        ' calls on PriPerk2 leave priPerk2Items as it is until the next handler run. This also
        ' runs when no branch matched, and then it copies the unchanged list again. After any
        ' shotgun the array holds the same five entries, Grip through Extended Mags.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub

    ''' <summary>
    ''' Sniper counterpart of the shotgun handler. It writes to the same picture box and lists, with
    ''' a sniper proficiency set and five sniper attachments. All branches fill identical lists and
    ''' differ only in the picture.
    ''' </summary>
    Private Sub Sniper_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sniper.SelectedIndexChanged
        ' A sniper pick overwrites what a shotgun or machine-gun pick put into ImgPri and the
        ' three lists. The Shoutgun and lightMa boxes keep their own selection, so their shown
        ' text may no longer match the shared controls until one of them changes again.
        If Sniper.SelectedItem = "BARETTKAL.50" Then
            ImgPri.Image = My.Resources.m82
            ' The sniper proficiency entries differ from the shotgun ones, so one shared fill
            ' routine would need the set passed in.
            PriFertig.Items.Clear()
            ' Sniper picks fill eight entries: Finish 0, Kick 1, Impact 2, Attachment 3, Focus 4,
            ' Speed 5, Damage 6, Stability 7. Only indexes 0, 1, 3 and 6 hold the same text as
            ' after a shotgun. For example, index 2 reads "Focis" after a shotgun but "Impact"
            ' after a sniper.
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            ' "Stability" is the last entry added, index 7, so the sniper default sits at the
            ' bottom of the list instead of the top. The assignment must follow its Add, or there
            ' is nothing by that name to select.
            PriFertig.SelectedItem = "Stability"
            ' Both slots get the same five sniper entries. The Clear calls remove anything a
            ' shotgun or machine-gun selection left behind.
            PriPerk1.Items.Clear()
            ' Only Silencer and Extended Mags are shared with the shotgun attachment list, and
            ' Extended Mags sits at a different index. Index 3 is "Holographic Sight" after a
            ' shotgun but "Extended Mags" after a sniper.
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

        ' Six sniper names are tested (BARETTKAL.50, L118A, DRAGUNOW, AS50, RSASS, MSR), and each
        ' carries its own full copy of the three lists, so a list change needs six matching edits.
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

        ' The item text and the resource name are spelled differently here. A wrong My.Resources
        ' name stops the build, while a wrong item string only leaves the branch silently unused,
        ' so the string needs the closer check.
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

        ' Like the other sniper branches, this one sets no selection on the attachment slots, so
        ' the end-of-handler checks will blank both attachment pictures.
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

        ' MSR is the last sniper branch. A Sniper item that matches none of the six names changes
        ' none of the shared controls, though the checks and the snapshot below still run.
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
        ' Because the sniper branches also refill PriPerk1 without selecting anything, this check
        ' blanks ImgAuf after every recognized sniper pick.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If
        ' After a recognized sniper pick the array holds five entries: ACOG Scope, Silencer,
        ' Heartbeat Sensor, Extended Mags, Thermal.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub

    ''' <summary>
    ''' Light machine gun handler. Its proficiency entries match the sniper set, but its attachment
    ''' lists are the longest, and the two slots are not identical.
    ''' </summary>
    Private Sub lightMa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lightMa.SelectedIndexChanged
        ' Five machine-gun names are tested (L86LSW, MG36, PKPPECHNEG, MK46, M60E4), and each
        ' branch repeats the L86LSW lists in full. The resource name below differs from the item
        ' text; only the property name must exist.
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
            ' As with the snipers, the default proficiency is "Stability" at index 7 of eight
            ' entries.
            PriFertig.SelectedItem = "Stability"
            ' PriPerk1 gets twelve entries. PriPerk2 gets eleven: the same ones in the same order,
            ' minus "Rapid Fire". Edits should keep the two lists in step apart from that entry.
            PriPerk1.Items.Clear()
            ' In PriPerk1 the positions run Red Dot Sight 0, Silencer 1, Grip 2, Grenade Launcher
            ' 3, ACOG Scope 4, Rapid Fire 5, and so on to Thermal 11. Adding an entry in the
            ' middle shifts every later index.
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            ' Visual Basic ignores case in member names, so "items" and "Items" are the same
            ' property.
            PriPerk1.items.Add("Grip")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            ' "Shoutgun" here is the text of an attachment entry, not the Shoutgun combo box.
            ' Renaming the control does not change this string.
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            ' Since "Rapid Fire" is missing here, positions after "ACOG Scope" name different
            ' attachments in the two slots. For example, index 5 is "Rapid Fire" in PriPerk1 but
            ' "Heartbeat Sensor" in PriPerk2.
            PriPerk2.Items.Clear()
            ' Here Thermal ends at index 10, one place earlier than in PriPerk1, because this list
            ' has eleven entries.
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


        ' MG36 and the machine guns after it repeat the L86LSW lists exactly; only the picture
        ' changes.
        If lightMa.SelectedItem = "MG36" Then
            ' MG36 swaps only the picture resource; the list bodies match L86LSW, so a list edit
            ' must be repeated in all five machine-gun branches.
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
            PriPerk1.items.Add("Grip")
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

        ' The name tested must match the list entry character for character. A near spelling
        ' leaves this branch dead without any error.
        If lightMa.SelectedItem = "PKPPECHNEG" Then
            ' The resource name is shorter than the tested item text. Only the string in the If
            ' has to match the list entry.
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
            PriPerk1.items.Add("Grip")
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

        ' MK46 follows the same pattern: picture first, then PriFertig with its default, then both
        ' attachment slots, each cleared before it is filled.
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
            PriPerk1.items.Add("Grip")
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

        ' M60E4 is the last machine-gun branch. A lightMa item that matches none of the five names
        ' leaves the shared controls as the last pick set them.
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
            PriPerk1.items.Add("Grip")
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
        ' The machine-gun branches also leave both slots unselected, so after a recognized pick
        ' both attachment pictures are cleared here.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If

        ' The snapshot follows PriPerk2, not PriPerk1, so after a machine-gun pick it holds eleven
        ' entries and "Rapid Fire" is not among them.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub
End Class
