Partial Public Class Team1Classe5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the ten recognised assault rifle names sets ImgPri and rebuilds PriFertig, PriPerk1
    ''' and PriPerk2. Afterwards, on every call, the attachment pictures are emptied for any list
    ''' with no selection. The PriPerk2 items are then copied into priPerk2Items, so the snapshot
    ''' reflects the lists this handler just built.
    ''' </summary>
    Private Sub Assault_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Assault.SelectedIndexChanged
        ' SelectedItem is an Object compared to a String with =. That only compiles with Option
        ' Strict Off, and the comparison is resolved at run time. When nothing is selected,
        ' Nothing compares equal only to an empty string, so no branch runs and the previous
        ' picture and lists stay as they were.
        If Assault.SelectedItem = "M4A1" Then
            ' In this file only this handler writes ImgPri. The other handlers below set ImgAuf2,
            ' ImgTac and ImgDeath, so the four pictures change independently of each other.
            ImgPri.Image = My.Resources.m4a1

            ' The list is cleared before it is filled. Without the Clear, every weapon change
            ' would append another seven entries, so picking two weapons in a row would give fourteen.
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            ' Compared with the eight-entry sniper and machine gun lists in Team1Classe4, Breath
            ' takes the place of Speed and Damage is left out. That gives seven entries, with
            ' indices 0 to 6.
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            ' Stability is index 6, the last entry, so every assault rifle opens with the final
            ' proficiency entry selected.
            PriFertig.SelectedItem = "Stability"

            ' Clearing drops whatever attachment was picked for the last weapon, so the user has
            ' to choose again after every weapon change.
            PriPerk1.Items.Clear()
            ' For M4A1, SCAR-L, CM901, G36C, ACR6.8, AK-47 and FAD this list has 10 entries.
            ' M16A4, TYP95 and MK14 also get Rapid Fire after ACOG Scope, which makes 11. A new
            ' weapon block has to follow one of those two shapes.
            PriPerk1.Items.Add("Red Dot Sight")
            ' The first four entries, Red Dot Sight, Silencer, Grenade Launcher and ACOG Scope at
            ' indices 0 to 3, are the same in both shapes. The two shapes differ only from index 4
            ' on.
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            ' The item text is spelled "Shoutgun", and the PriPerk2 handler matches that exact
            ' spelling. The text has to change in both places together or the picture stops
            ' showing.
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

            ' PriPerk2 receives the same ten entries in the same order as PriPerk1. Here an index
            ' names the same attachment in both slots, unlike the light machine guns of
            ' Team1Classe4.
            PriPerk2.Items.Clear()
            ' PriPerk2 is cleared on its own, so its old selection is dropped just as PriPerk1's
            ' was above.
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")

        End If

        ' M16A4 is an 11-entry weapon. Unlike the light machine guns of Team1Classe4, Rapid Fire
        ' goes into both attachment lists here, so both slots have the same length.
        If Assault.SelectedItem = "M16A4" Then
            ImgPri.Image = My.Resources.m16a4

            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            ' Rapid Fire is inserted fifth, so every later entry moves down one index compared
            ' with the 10-entry weapons. Any code that reads these lists by index rather than by
            ' text would see different items.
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
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            ' Among the lists built in this handler, Rapid Fire reaches PriPerk2 only for M16A4,
            ' TYP95 and MK14. Of the weapons handled here, only those three can lead to the Rapid
            ' Fire picture in ImgAuf2.
            PriPerk2.Items.Add("Rapid Fire")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If

        ' SCAR-L is a 10-entry weapon. Apart from the scarl image, its lists match the M4A1 branch
        ' line for line.
        If Assault.SelectedItem = "SCAR-L" Then
            ImgPri.Image = My.Resources.scarl

            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")

        End If

        If Assault.SelectedItem = "CM901" Then
            ' The resource property here is the upper-case CM901, while most others are lower
            ' case. The reference must match the generated member exactly, or the project will not
            ' compile.
            ImgPri.Image = My.Resources.CM901

            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")

        End If

        ' TYP95 maps to the type95 resource. It follows the 11-entry M16A4 shape, with Rapid Fire
        ' in both lists.
        If Assault.SelectedItem = "TYP95" Then
            ImgPri.Image = My.Resources.type95

            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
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
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Rapid Fire")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")

        End If

        ' G36C takes the 10-entry shape, so both of its attachment lists end at Thermal, index 9.
        If Assault.SelectedItem = "G36C" Then
            ImgPri.Image = My.Resources.g36c

            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")

        End If

        ' The dot is part of the literal ACR6.8, while the resource acr68 drops it. Only the
        ' literal has to match the Assault item text.
        If Assault.SelectedItem = "ACR6.8" Then
            ImgPri.Image = My.Resources.acr68

            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If

        ' MK14 is the last 11-entry weapon. Rapid Fire is index 4 in both lists, and Thermal moves
        ' to index 10.
        If Assault.SelectedItem = "MK14" Then
            ImgPri.Image = My.Resources.mk14

            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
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
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Rapid Fire")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If

        ' AK-47 uses the 10-entry shape, and the hyphen belongs to the literal.
        If Assault.SelectedItem = "AK-47" Then
            ImgPri.Image = My.Resources.ak47

            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If

        ' FAD is the final test. The If blocks are independent, so all ten names are compared on
        ' every call, and at most one matches because the literals differ.
        If Assault.SelectedItem = "FAD" Then
            ImgPri.Image = My.Resources.fad

            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")

        End If
        ' These steps run whether or not a name matched. After a match, both attachment lists were
        ' just cleared, so neither has a selection and both pictures are emptied. When no name
        ' matched, existing selections keep their pictures.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        ' Emptying ImgAuf2 here complements the PriPerk2 handler below. That handler sets a
        ' picture only for a known item and never empties it itself.
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If
        ' Items is non-generic, so Cast(Of Object) is needed for ToArray. The stored array has 10
        ' or 11 entries depending on the weapon. For example, after MK14 it has 11, with Rapid
        ' Fire at index 4.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub

    ''' <summary>
    ''' Only the second attachment slot has a picture here. The item text selects a resource image
    ''' shown in ImgAuf2.
    ''' </summary>
    Private Sub PriPerk2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriPerk2.SelectedIndexChanged
        ' String comparison is case-sensitive under the default Option Compare Binary. An item
        ' whose text differs from these literals in any character leaves the previous picture in
        ' place.
        If PriPerk2.SelectedItem = "HAMR Scope" Then
            ' Each test below runs on every call. When PriPerk2 has no selection, as right after
            ' the weapon handler clears it, none of the tests matches, and ImgAuf2 keeps its image
            ' until the weapon handler empties it.
            ImgAuf2.Image = My.Resources.hamr
        End If

        If PriPerk2.SelectedItem = "Red Dot Sight" Then
            ' Red Dot Sight is index 0 in every assault rifle attachment list, and reddot is the
            ' resource shown for it.
            ImgAuf2.Image = My.Resources.reddot
        End If

        If PriPerk2.SelectedItem = "Grip" Then
            ImgAuf2.Image = My.Resources.griff
        End If

        If PriPerk2.SelectedItem = "Silencer" Then
            ' Silencer is index 1 in every assault rifle attachment list and maps to the Silencer
            ' resource.
            ImgAuf2.Image = My.Resources.Silencer
        End If

        If PriPerk2.SelectedItem = "Grip" Then
            ImgAuf2.Image = My.Resources.griff
        End If

        If PriPerk2.SelectedItem = "Grenade Launcher" Then
            ' Grenade Launcher uses the resource granad. The text and the resource name are linked
            ' only by this pair of lines.
            ImgAuf2.Image = My.Resources.granad
        End If

        If PriPerk2.SelectedItem = "ACOG Scope" Then
            ' ACOG Scope is index 3 in both assault shapes, so this picture can be reached for
            ' every assault rifle.
            ImgAuf2.Image = My.Resources.acog
        End If

        If PriPerk2.SelectedItem = "Heartbeat Sensor" Then
            ' Heartbeat Sensor is index 4 in the 10-entry shape and index 5 in the 11-entry shape.
            ' Because the match is by text, the same picture appears for both.
            ImgAuf2.Image = My.Resources.Heartbeat
        End If

        If PriPerk2.SelectedItem = "Holographic Sight" Then
            ' Holographic Sight maps to Holographic. The word Sight is dropped from the resource
            ' name but kept in the literal.
            ImgAuf2.Image = My.Resources.Holographic
        End If

        ' This literal must match the "Shoutgun" spelling used when the lists are filled.
        If PriPerk2.SelectedItem = "Shoutgun" Then
            ' The attachment text and the resource name share nothing, so this line is the whole
            ' mapping for that entry.
            ImgAuf2.Image = My.Resources.MW3_Shotgun_attachment
        End If

        If PriPerk2.SelectedItem = "Hybrid Sight" Then
            ' Hybrid Sight likewise maps to Hybrid. The comparison uses the full item text, so
            ' both words and the space between them must match.
            ImgAuf2.Image = My.Resources.Hybrid
        End If

        If PriPerk2.SelectedItem = "Extended Mags" Then
            ' Extended Mags maps to the Mags resource, while the comparison still uses the full
            ' item text.
            ImgAuf2.Image = My.Resources.Mags
        End If

        If PriPerk2.SelectedItem = "Thermal" Then
            ' Thermal is the last entry of every assault rifle list, at index 9 or 10 depending on
            ' the shape.
            ImgAuf2.Image = My.Resources.Thermal
        End If

        If PriPerk2.SelectedItem = "Rapid Fire" Then
            ' This case serves the M16A4, TYP95 and MK14 lists built above, which are the only
            ' assault rifles that add Rapid Fire.
            ImgAuf2.Image = My.Resources.Rapid
        End If

    End Sub

    ''' <summary>
    ''' This shows the picture for the chosen tactical item. A selection that matches none of the
    ''' texts below, including an empty one, keeps the last picture shown.
    ''' </summary>
    Private Sub ListTac_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListTac.SelectedIndexChanged
        ' The tests are independent Ifs over distinct texts, so at most one assignment runs per
        ' call. No branch sets ImgTac to Nothing, so a shown picture stays until another listed
        ' item is chosen.
        If ListTac.SelectedItem = "Flash Grenade" Then
            ImgTac.Image = My.Resources.flash
        End If

        If ListTac.SelectedItem = "Concussion Grenade" Then
            ' Concussion Grenade shows the resource stun. The names differ, so only this line
            ' links them.
            ImgTac.Image = My.Resources.stun
        End If

        ' The resource name contains a non-ASCII letter. Renaming the resource means updating this
        ' reference, because My.Resources properties are generated from the resource names.
        If ListTac.SelectedItem = "Scrambler" Then
            ImgTac.Image = My.Resources.störer
        End If

        If ListTac.SelectedItem = "EMP Grenade" Then
            ' EMP Grenade uses emp. An item reading Emp Grenade would not match, since the
            ' comparison is exact.
            ImgTac.Image = My.Resources.emp
        End If

        If ListTac.SelectedItem = "Smoke Grenade" Then
            ImgTac.Image = My.Resources.smoke
        End If

        If ListTac.SelectedItem = "Trophy System" Then
            ' Trophy System maps to trophy. Each item text here has to match the ListTac entry
            ' exactly, including spaces and case.
            ImgTac.Image = My.Resources.trophy
        End If

        If ListTac.SelectedItem = "Tactical Insertion" Then
            ' Tactical Insertion uses the resource taktikein. The item text and the resource name
            ' each have to be kept in step on their own side.
            ImgTac.Image = My.Resources.taktikein
        End If

        If ListTac.SelectedItem = "Portable Radar" Then
            ' Portable Radar is the last case and is shown with the tradar resource.
            ImgTac.Image = My.Resources.tradar
        End If
    End Sub

    ''' <summary>
    ''' This shows the picture for the chosen death-streak. An unmatched or empty selection leaves
    ''' ImgDeath unchanged.
    ''' </summary>
    Private Sub ListDeath_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListDeath.SelectedIndexChanged
        ' Like the tactical handler, this one never sets ImgDeath to Nothing. Each of the six
        ' distinct texts sets one picture, and at most one matches per call.
        If ListDeath.SelectedItem = "Juiced" Then
            ImgDeath.Image = My.Resources.Juiced
        End If

        ' Revenge maps to the resource of the same name, and the case in the literal must agree
        ' with the item text.
        If ListDeath.SelectedItem = "Revenge" Then
            ImgDeath.Image = My.Resources.Revenge
        End If

        If ListDeath.SelectedItem = "Final Stand" Then
            ' The space in the item text becomes an underscore in the resource property, because
            ' My.Resources member names cannot contain spaces. Hollow_Points follows the same
            ' pattern.
            ImgDeath.Image = My.Resources.Final_Stand
        End If

        If ListDeath.SelectedItem = "Martyrium" Then
            ' Martyrium is matched with this exact spelling, and the ListDeath item must read the
            ' same.
            ImgDeath.Image = My.Resources.Martyrium
        End If

        ' The match is exact, including the lower-case "h". The item text in ListDeath has to read
        ' the same way.
        If ListDeath.SelectedItem = "Deadman's hand" Then
            ImgDeath.Image = My.Resources.Deadman
        End If

        If ListDeath.SelectedItem = "Hollow Points" Then
            ImgDeath.Image = My.Resources.Hollow_Points
        End If
    End Sub


    ''' <summary>
    ''' The chosen category decides which of the three secondary lists is visible. Every branch sets
    ''' all three flags explicitly, so exactly one list ends up visible whatever was showing before.
    ''' </summary>
    Private Sub ListSecin_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListSecin.SelectedIndexChanged
        ' When no category text matches, including an empty selection, none of the flags change
        ' and the previous list stays visible.
        If ListSecin.SelectedItem = "Hand Guns" Then
            ' Hand Guns hides the other two lists and shows HandGun. SecPerk is not set here, so
            ' once Launchers has hidden it, switching to Hand Guns leaves it hidden.
            Launchers.Visible = False
            MachinePistols.Visible = False
            HandGun.Visible = True
        End If

        ' Only this branch touches SecPerk. The other two branches leave its visibility as it
        ' already is.
        If ListSecin.SelectedItem = "Launchers" Then
            Launchers.Visible = True
            MachinePistols.Visible = False
            HandGun.Visible = False
            SecPerk.Visible = False
        End If

        If ListSecin.SelectedItem = "Machine Pistols" Then
            ' Machine Pistols shows only MachinePistols. The three assignments touch separate
            ' controls, so their order within the branch has no effect.
            Launchers.Visible = False
            MachinePistols.Visible = True
            HandGun.Visible = False
        End If
    End Sub


End Class
