Partial Public Class Team1Classe4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles shotgun picks. Each of the six names sets its picture and refills the proficiency
    ''' list and both attachment lists. All six branches fill the same three lists, so only the
    ''' image differs between shotguns. A name that matches no branch leaves the picture and all
    ''' lists as they were.
    ''' </summary>
    Private Sub Shoutgun_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shoutgun.SelectedIndexChanged
        ' SelectedItem is an Object compared with a String, which needs late-bound comparison
        ' (Option Strict Off). The item text in Shoutgun must equal these literals, or no branch
        ' runs.
        If Shoutgun.SelectedItem = "USAS12" Then
            ' ImgPri is the weapon picture box that all three handlers in this class write.
            ' Whichever handler matched most recently decides the weapon image, so a shotgun pick
            ' replaces any sniper or machine gun picture still showing.
            ImgPri.Image = My.Resources.usas12
            ' Clearing first keeps the list from growing on each pick. Any earlier proficiency
            ' choice is dropped along with the old items.
            PriFertig.Items.Clear()
            ' These seven entries are repeated in every shotgun branch. Changing the list means
            ' editing all six copies the same way.
            PriFertig.Items.Add("Finish")
            ' The order of the Add calls fixes each entry's index: Finish 0, Kick 1, Focis 2,
            ' Attachment 3, Melee 4, Range 5, Damage 6. Any code that reads PriFertig by
            ' SelectedIndex rather than by text depends on this order.
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Focis")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Damage")
            ' Picks the first entry so the proficiency box shows a value after a shotgun is
            ' chosen. This only selects something because "Finish" was added just above.
            PriFertig.SelectedItem = "Finish"
            ' Both attachment lists get the same five entries and no default selection. They show
            ' nothing until the user picks.
            PriPerk1.Items.Clear()
            ' PriPerk1 was just cleared and no item is set in it. The check near the end of the
            ' method therefore finds it unselected and empties ImgAuf.
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Extended Mags")
            ' PriPerk2 is cleared apart from PriPerk1. The two lists hold the same five items here
            ' but are separate collections, so adding to one never adds to the other.
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Extended Mags")
        End If
        ' These are separate If blocks rather than ElseIf. Every name is tested even after a
        ' match, and only one branch runs because the names are all different.
        If Shoutgun.SelectedItem = "KSG12" Then
            ' Apart from the ksg resource, this branch repeats the USAS12 branch line for line:
            ' seven proficiency entries with Finish selected, and the same five attachments in
            ' each slot.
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
        ' The hyphen is part of the literal. An item text such as SPAS12 would match no branch,
        ' and the previous weapon's picture and lists would stay.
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
        ' AA-12 is tested after SPAS-12, but the order of these blocks has no effect on the
        ' result, because each literal can match only its own item.
        If Shoutgun.SelectedItem = "AA-12" Then
            ' The item text AA-12 and the resource aa12 differ in case and punctuation. This
            ' assignment is the only place that links the two.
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
        ' A combo item reading Striker would not match this upper-case literal, since the string
        ' comparison here checks each character exactly.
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
        ' This is the last shotgun test. A pick that matched none of the six names reaches the end
        ' of the method with the picture and all three lists untouched, and only the final three
        ' statements act on it.
        If Shoutgun.SelectedItem = "MODELL1887" Then
            ' The resource property name does not follow the item text. My.Resources members are
            ' checked at compile time, so renaming the resource means changing this line too.
            ImgPri.Image = My.Resources._1187
            ' Even for the last shotgun, the lists are cleared before filling. Switching between
            ' two shotguns in a row therefore leaves seven proficiency entries and five attachment
            ' entries, not fourteen and ten.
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
        ' These closing steps run on every call, whether or not a branch matched. After a matching
        ' branch, PriPerk1 was just cleared and has no selected item, so ImgAuf is emptied. When
        ' no branch matched, an existing selection keeps its picture.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        ' The second slot follows the same rule. ImgAuf2 is emptied whenever PriPerk2 has no
        ' selected item, and that is the case every time one of the six branches above has run.
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If
        ' Items is a non-generic collection, so Cast(Of Object) is needed before ToArray. A new
        ' array is built on each call and stored in priPerk2Items. Because this runs after the
        ' branches, a shotgun pick leaves five entries in it, Grip to Extended Mags. If no name
        ' matched, it holds whatever PriPerk2 already contained.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub

    ''' <summary>
    ''' Handles sniper picks. The six branches share one proficiency list and one five-entry
    ''' attachment list, which differ from the shotgun ones. Only the image changes per rifle. A
    ''' name that matches no branch changes nothing.
    ''' </summary>
    Private Sub Sniper_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sniper.SelectedIndexChanged
        ' The comparison is plain text, so the dot and digits must match the combo item exactly.
        If Sniper.SelectedItem = "BARETTKAL.50" Then
            ' The BARETTKAL.50 item shows the m82 resource. Nothing in the text ties the two
            ' together, so this line is the whole mapping for that rifle.
            ImgPri.Image = My.Resources.m82
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            ' Compared with the seven shotgun entries, Impact, Focus and Speed take the places of
            ' Focis, Melee and Range, and Stability is appended. That gives eight entries, with
            ' indices 0 to 7.
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            ' Stability is the entry at index 7, the last one. The sniper default therefore sits
            ' at the end of the list, while the shotgun default Finish is at index 0.
            PriFertig.SelectedItem = "Stability"
            ' Clearing PriPerk1 here also discards any shotgun or machine gun attachment chosen
            ' before, so the user must pick again from the sniper set.
            PriPerk1.Items.Clear()
            ' PriPerk1 and PriPerk2 get the same five sniper attachments here. Both lists are
            ' replaced in full, so shotgun or machine gun attachments never carry over.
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
        ' The L118A, DRAGUNOW, AS50, RSASS and MSR branches repeat the BARETTKAL.50 lists word for
        ' word, and only the image resource differs. A change to the sniper lists has to be made
        ' in all six branches.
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
        ' The literal reads DRAGUNOW while the resource is dragunov. The literal has to match the
        ' combo item, and the resource name has to match the My.Resources member.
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
        ' The AS50 literal has no hyphen. The item text in Sniper must be written the same way for
        ' this branch to run.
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

        ' RSASS uses the rsass resource. As in every branch, the image is set before the lists are
        ' rebuilt, and both happen within this one event call.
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
        ' MSR is the last test. The If blocks are independent, so all six comparisons are
        ' evaluated on every call, and at most one matches because the six literals are different.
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
        ' As in the shotgun handler, a rebuilt PriPerk1 has no selection. ImgAuf is therefore
        ' emptied instead of keeping an attachment picture from the previous weapon.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If

        ' After a sniper pick, the stored array holds five entries: ACOG Scope, Silencer,
        ' Heartbeat Sensor, Extended Mags and Thermal. They replace the shotgun or machine gun set
        ' kept from an earlier call.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub

    ''' <summary>
    ''' Handles light machine gun picks. Its five branches share one proficiency list and the
    ''' longest attachment lists. As with the other two handlers, a name that matches no branch
    ''' leaves the form unchanged.
    ''' </summary>
    Private Sub lightMa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lightMa.SelectedIndexChanged
        ' A selected item whose text differs from these five literals falls through every branch.
        ' The previous weapon's image and lists then remain, and only the three closing steps act.
        If lightMa.SelectedItem = "L86LSW" Then
            ' lg6lsw is the resource property name as it stands. It must exist in My.Resources or
            ' the project will not build.
            ImgPri.Image = My.Resources.lg6lsw
            ' The machine gun proficiency list is the sniper list unchanged. It has the same eight
            ' entries in the same order, with Stability at index 7 selected below.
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
            ' PriPerk1 gets 12 entries here but PriPerk2 only 11, because "Rapid Fire" is added to
            ' the first list alone. Any change that builds both lists from one shared source would
            ' alter that.
            PriPerk1.Items.Clear()
            ' The twelve machine gun attachments start with Red Dot Sight rather than Grip, so
            ' entries shared with the shotgun set sit at different indices. For example, Silencer
            ' is index 1 in both, but Grip moves from 0 to 2.
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            ' Rapid Fire sits at index 5 of PriPerk1. Heartbeat Sensor through Thermal therefore
            ' occupy indices 6 to 11 here but 5 to 10 in PriPerk2, so the same index names
            ' different attachments in the two slots.
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            ' "Shoutgun" here is attachment text shown to the user, not a reference to the
            ' Shoutgun combo box.
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            ' PriPerk2 is rebuilt from scratch with the PriPerk1 entries minus Rapid Fire, kept in
            ' the same relative order.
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
        ' The MG36, PKPPECHNEG, MK46 and M60E4 branches copy the L86LSW lists exactly, including
        ' Rapid Fire in PriPerk1 alone. Only the image resource differs.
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
        ' The literal must equal the lightMa item text character for character. The resource used
        ' for this weapon is pkp.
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
        ' MK46 follows the same shape. Its item text must use the upper-case K as written here.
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
        ' M60E4 shows the m60 resource. The item text carries the extra E4, but the resource name
        ' does not.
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
        ' After any machine gun branch, both lists hold eleven or twelve entries with nothing
        ' selected, so both attachment pictures are emptied here.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If


        ' For a machine gun pick, priPerk2Items gets 11 entries without Rapid Fire, even though
        ' PriPerk1 offers 12.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub
End Class
