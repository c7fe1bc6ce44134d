' Fills the form's primary-weapon detail controls when the selection in one of three weapon-type
' lists (Shoutgun, Sniper or lightMa) changes. Each handler matches the picked weapon name, shows
' that weapon's picture in ImgPri, refills the proficiency list PriFertig with one entry
' preselected, and refills the two attachment lists PriPerk1 and PriPerk2. The three handlers
' write to the same controls, so whichever list changed last decides what they show; nothing here
' resets one weapon-type list when another changes. Every handler ends the same way: it blanks
' ImgAuf and ImgAuf2 when their attachment list has no selection, then stores a copy of PriPerk2's
' entries in priPerk2Items. Names are matched by exact text, so a weapon added to a list needs its
' own branch here or selecting it changes nothing.
Partial Public Class Team1Classe1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever the selection in Shoutgun changes. The six branches are separate If blocks
    ''' rather than ElseIf, but the six names are distinct, so at most one branch runs. All six fill
    ''' the same seven proficiencies with Finish preselected and the same five attachments in both
    ''' slots; only the picture differs.
    ''' </summary>
    Private Sub Shoutgun_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shoutgun.SelectedIndexChanged
        ' The selected Object is compared with a string. When nothing is selected or the text
        ' matches none of the six names, no branch runs, and ImgPri, PriFertig and both attachment
        ' lists keep whatever the last handler put in them.
        If Shoutgun.SelectedItem = "USAS12" Then
            ' The picture is set before the lists are rebuilt. It is the only thing that tells one
            ' shotgun apart from another in this handler.
            ImgPri.Image = My.Resources.usas12
            ' Without this Clear, the seven Adds below would append to the list shown before. For
            ' example, eight sniper entries plus seven shotgun entries would leave fifteen.
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            ' The shotgun list uses the text Focis, Melee and Range, which the sniper and
            ' machine-gun lists do not contain. It also lacks their Impact, Speed and Stability,
            ' so it holds seven entries instead of eight.
            PriFertig.Items.Add("Focis")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Damage")
            ' Setting SelectedItem works because this string equals the item added above, so index
            ' 0 becomes selected. Snipers and machine guns preselect Stability, their last entry,
            ' instead.
            PriFertig.SelectedItem = "Finish"
            ' Clearing the items also removes any selection in PriPerk1. That lost selection is
            ' what makes the check after the branches blank ImgAuf.
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Extended Mags")
            ' PriPerk2 gets the same five attachments in the same order as PriPerk1, added
            ' separately, so an entry's index means the same attachment in both lists for every
            ' shotgun.
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Extended Mags")
        End If
        ' Differs from the USAS12 branch only in the resource used for the picture.
        If Shoutgun.SelectedItem = "KSG12" Then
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
        ' The hyphen is part of the match, so the list entry must read SPAS-12 exactly.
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
        ' Like SPAS-12, the name is matched with its hyphen.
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
        ' The resource property starts with an underscore, as My.Resources does for resource names
        ' that begin with a digit.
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
        ' After any matching branch, PriPerk1 has just been cleared, so its selection is empty and
        ' ImgAuf is always blanked. When no branch matched, an attachment that is still selected
        ' keeps its picture.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        ' Same rule for the second slot. A weapon change through a matching branch therefore never
        ' leaves a stale picture from the previous weapon's attachments in either slot.
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If
        ' Cast(Of Object) turns the non-generic item collection into a sequence that ToArray can
        ' copy into a new array. After any shotgun branch it holds five entries. It runs even when
        ' no branch matched, so the field mirrors PriPerk2's contents at the end of the handler.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub

    ''' <summary>
    ''' Same layout as the shotgun handler. Every sniper gets the same eight proficiencies and the
    ''' same five attachment choices in both slots; only the picture differs per weapon.
    ''' </summary>
    Private Sub Sniper_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sniper.SelectedIndexChanged
        ' The dot in BARETTKAL.50 is part of the exact text that has to match the list entry.
        If Sniper.SelectedItem = "BARETTKAL.50" Then
            ' The resource name differs from the list text, so a new sniper needs both a matching
            ' name here and its own resource property.
            ImgPri.Image = My.Resources.m82
            ' Clearing first keeps the list at exactly eight entries, and it drops any proficiency
            ' chosen for the previous weapon.
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            ' Stability is the eighth and last entry, so the selection below lands on index 7
            ' rather than on the first item.
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            ' Compared with shotguns, the sniper attachments drop Grip, Red Dot Sight and
            ' Holographic Sight and add ACOG Scope, Heartbeat Sensor and Thermal. There are still
            ' five entries per slot.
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
        ' Differs from the other sniper branches only in its picture resource.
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
        ' The list text DRAGUNOW and the resource name dragunov are spelled differently. Each has
        ' to be kept as it is for the match and the lookup to succeed.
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
        ' Differs from the other sniper branches only in its picture resource.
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
        ' Differs from the other sniper branches only in its picture resource.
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
        ' MSR is the last sniper name checked. An unmatched name falls through all six blocks
        ' untouched.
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
        ' Because every branch cleared PriPerk1, this blanks ImgAuf whenever a sniper name
        ' matched.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        ' Likewise for ImgAuf2: it keeps its picture only when no sniper name matched and PriPerk2
        ' still has a selection.
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If
        ' After a sniper branch the copy holds the five sniper attachments. When no branch
        ' matched, it holds whatever PriPerk2 had before.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub

    ''' <summary>
    ''' Runs whenever the selection in lightMa changes. Every machine-gun branch fills the same
    ''' eight proficiencies as the sniper handler, again preselecting Stability. Unlike the other
    ''' two handlers, the attachment slots are not identical: PriPerk1 gets twelve entries and
    ''' PriPerk2 gets eleven.
    ''' </summary>
    Private Sub lightMa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lightMa.SelectedIndexChanged
        ' Matched by exact text like the other handlers. No selection or an unknown name leaves
        ' every control unchanged.
        If lightMa.SelectedItem = "L86LSW" Then
            ' The resource name does not spell the list text, so a rename on either side breaks
            ' only that side.
            ImgPri.Image = My.Resources.lg6lsw
            ' Clearing first keeps the list at exactly eight entries, and it drops any proficiency
            ' chosen for the previous weapon.
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            ' Index 7, the last of the eight entries added above.
            PriFertig.SelectedItem = "Stability"
            ' Clearing drops the selection, so the ImgAuf check at the end blanks the first
            ' attachment picture after any matching branch.
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            ' Rapid Fire is added only to PriPerk1. It is the one entry in which the two
            ' machine-gun slots differ.
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            ' Shoutgun here is only the text of an attachment entry. It is unrelated to the
            ' Shoutgun list control, even though the text is the same.
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            ' Because Rapid Fire is missing from this list, every entry after ACOG Scope sits one
            ' index lower than in PriPerk1. For example, Heartbeat Sensor is index 6 in PriPerk1
            ' but index 5 here, and Thermal is 11 there but 10 here. Code that pairs the two lists
            ' by index rather than by text would match different attachments.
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
        ' Same proficiencies and attachments as L86LSW; only the picture differs.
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
        ' The list text and the resource name pkp differ. The match depends only on the text.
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
        ' Same proficiencies and attachments as L86LSW; only the picture differs.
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
        ' The last machine-gun name checked. The resource is m60.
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
        ' Every matching branch cleared PriPerk1, so this check only leaves ImgAuf in place when
        ' no machine-gun name matched.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        ' Same rule for the second slot and ImgAuf2.
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If
        ' After a machine-gun branch the copy holds the eleven PriPerk2 entries, without Rapid
        ' Fire, not the twelve shown in PriPerk1.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub

End Class
