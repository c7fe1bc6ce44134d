' Updates a form's pictures and lists whenever an entry is picked in one of several lists:
' choosing a weapon in Assault, an attachment in PriPerk2, an entry in ListTac or ListDeath, or a
' category in ListSecin. The Assault handler is where the attachment data starts: it refills
' PriFertig, PriPerk1 and PriPerk2 from fixed texts and stores PriPerk2's entries in
' priPerk2Items. The PriPerk2 handler then turns the text the user picks from that refilled list
' into the ImgAuf2 picture, so the texts added in the first handler must match the texts tested in
' the second exactly. Every handler is a chain of independent If tests on the selected text, and
' text that no test recognises changes nothing.
Partial Public Class Team1Classe1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the ten weapon blocks is a separate If rather than an ElseIf, so every test runs on
    ''' every change, but only one can match because each compares the selection with a different
    ''' text. Text that matches no block leaves ImgPri and all three lists as they were; the two
    ''' picture checks and the snapshot at the end still run either way.
    ''' </summary>
    Private Sub Assault_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Assault.SelectedIndexChanged
        ' The test is against the exact display text, while the picture comes from a resource
        ' whose name need not follow that text (TYP95 below loads type95), so renaming an Assault
        ' entry means changing this string, not the resource.
        If Assault.SelectedItem = "M4A1" Then
            ImgPri.Image = My.Resources.m4a1

            ' Clearing first stops the list from growing: without it, switching from M4A1 to
            ' SCAR-L would leave 14 entries instead of 7. Clearing the items also drops whatever
            ' was selected before.
            PriFertig.Items.Clear()

            PriFertig.Items.Add(("Finish"))
            PriFertig.Items.Add(("Kick"))
            PriFertig.Items.Add(("Impact"))
            PriFertig.Items.Add(("Attachment"))
            PriFertig.Items.Add(("Focus"))
            PriFertig.Items.Add(("Breath"))
            PriFertig.Items.Add(("Stability"))
            ' Stability, the seventh and last entry just added, becomes the default, so after any
            ' recognised weapon PriFertig has a selection; this line must stay after the Add calls
            ' because the text has to be among the items to be chosen.
            PriFertig.SelectedItem = ("Stability")

            ' PriPerk1 and PriPerk2 receive the same entries in the same order, so one index names
            ' the same attachment in both. For M4A1 that is ten entries, Red Dot Sight at index 0
            ' through Thermal at index 9, and neither list is given a selection.
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add(("Red Dot Sight"))
            PriPerk1.Items.Add(("Silencer"))
            PriPerk1.Items.Add(("Grenade Launcher"))
            PriPerk1.Items.Add(("ACOG Scope"))
            PriPerk1.Items.Add(("Heartbeat Sensor"))
            PriPerk1.Items.Add(("Holographic Sight"))
            PriPerk1.Items.Add(("Shoutgun"))
            PriPerk1.Items.Add(("Hybrid Sight"))
            PriPerk1.Items.Add(("Extended Mags"))
            PriPerk1.Items.Add(("Thermal"))

            ' These are the texts the PriPerk2 handler turns into ImgAuf2 pictures; an entry added
            ' here with no matching test there can be picked but leaves the picture unchanged.
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add(("Red Dot Sight"))
            PriPerk2.Items.Add(("Silencer"))
            PriPerk2.Items.Add(("Grenade Launcher"))
            PriPerk2.Items.Add(("ACOG Scope"))
            PriPerk2.Items.Add(("Heartbeat Sensor"))
            PriPerk2.Items.Add(("Holographic Sight"))
            PriPerk2.Items.Add(("Shoutgun"))
            PriPerk2.Items.Add(("Hybrid Sight"))
            PriPerk2.Items.Add(("Extended Mags"))
            PriPerk2.Items.Add(("Thermal"))
        End If

        ' M16A4 differs from M4A1 only by Rapid Fire, added after ACOG Scope in both attachment
        ' lists, giving eleven entries each; PriFertig gets the same seven entries as every other
        ' weapon.
        If Assault.SelectedItem = "M16A4" Then
            ImgPri.Image = My.Resources.m16a4

            PriFertig.Items.Clear()

            PriFertig.Items.Add(("Finish"))
            PriFertig.Items.Add(("Kick"))
            PriFertig.Items.Add(("Impact"))
            PriFertig.Items.Add(("Attachment"))
            PriFertig.Items.Add(("Focus"))
            PriFertig.Items.Add(("Breath"))
            PriFertig.Items.Add(("Stability"))
            PriFertig.SelectedItem = ("Stability")

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add(("Red Dot Sight"))
            PriPerk1.Items.Add(("Silencer"))
            PriPerk1.Items.Add(("Grenade Launcher"))
            PriPerk1.Items.Add(("ACOG Scope"))
            ' Inserting Rapid Fire at index 4 moves Heartbeat Sensor from 4 to 5 and Thermal from
            ' 9 to 10, so the same attachment can sit at a different index depending on the
            ' weapon, while its text stays the same.
            PriPerk1.Items.Add(("Rapid Fire"))
            PriPerk1.Items.Add(("Heartbeat Sensor"))
            PriPerk1.Items.Add(("Holographic Sight"))
            PriPerk1.Items.Add(("Shoutgun"))
            PriPerk1.Items.Add(("Hybrid Sight"))
            PriPerk1.Items.Add(("Extended Mags"))
            PriPerk1.Items.Add(("Thermal"))

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add(("Red Dot Sight"))
            PriPerk2.Items.Add(("Silencer"))
            PriPerk2.Items.Add(("Grenade Launcher"))
            PriPerk2.Items.Add(("ACOG Scope"))
            PriPerk2.Items.Add(("Rapid Fire"))
            PriPerk2.Items.Add(("Heartbeat Sensor"))
            PriPerk2.Items.Add(("Holographic Sight"))
            PriPerk2.Items.Add(("Shoutgun"))
            PriPerk2.Items.Add(("Hybrid Sight"))
            PriPerk2.Items.Add(("Extended Mags"))
            PriPerk2.Items.Add(("Thermal"))
        End If

        ' SCAR-L, CM901, G36C, ACR6.8, AK-47 and FAD all build the ten-entry attachment lists
        ' without Rapid Fire; only M16A4, TYP95 and MK14 include it.
        If Assault.SelectedItem = "SCAR-L" Then
            ImgPri.Image = My.Resources.scarl

            PriFertig.Items.Clear()

            PriFertig.Items.Add(("Finish"))
            PriFertig.Items.Add(("Kick"))
            PriFertig.Items.Add(("Impact"))
            PriFertig.Items.Add(("Attachment"))
            PriFertig.Items.Add(("Focus"))
            PriFertig.Items.Add(("Breath"))
            PriFertig.Items.Add(("Stability"))
            PriFertig.SelectedItem = ("Stability")

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add(("Red Dot Sight"))
            PriPerk1.Items.Add(("Silencer"))
            PriPerk1.Items.Add(("Grenade Launcher"))
            PriPerk1.Items.Add(("ACOG Scope"))
            PriPerk1.Items.Add(("Heartbeat Sensor"))
            PriPerk1.Items.Add(("Holographic Sight"))
            PriPerk1.Items.Add(("Shoutgun"))
            PriPerk1.Items.Add(("Hybrid Sight"))
            PriPerk1.Items.Add(("Extended Mags"))
            PriPerk1.Items.Add(("Thermal"))

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add(("Red Dot Sight"))
            PriPerk2.Items.Add(("Silencer"))
            PriPerk2.Items.Add(("Grenade Launcher"))
            PriPerk2.Items.Add(("ACOG Scope"))
            PriPerk2.Items.Add(("Heartbeat Sensor"))
            PriPerk2.Items.Add(("Holographic Sight"))
            PriPerk2.Items.Add(("Shoutgun"))
            PriPerk2.Items.Add(("Hybrid Sight"))
            PriPerk2.Items.Add(("Extended Mags"))
            PriPerk2.Items.Add(("Thermal"))
        End If

        If Assault.SelectedItem = "CM901" Then
            ImgPri.Image = My.Resources.CM901

            PriFertig.Items.Clear()

            PriFertig.Items.Add(("Finish"))
            PriFertig.Items.Add(("Kick"))
            PriFertig.Items.Add(("Impact"))
            PriFertig.Items.Add(("Attachment"))
            PriFertig.Items.Add(("Focus"))
            PriFertig.Items.Add(("Breath"))
            PriFertig.Items.Add(("Stability"))
            PriFertig.SelectedItem = ("Stability")

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add(("Red Dot Sight"))
            PriPerk1.Items.Add(("Silencer"))
            PriPerk1.Items.Add(("Grenade Launcher"))
            PriPerk1.Items.Add(("ACOG Scope"))
            PriPerk1.Items.Add(("Heartbeat Sensor"))
            PriPerk1.Items.Add(("Holographic Sight"))
            PriPerk1.Items.Add(("Shoutgun"))
            PriPerk1.Items.Add(("Hybrid Sight"))
            PriPerk1.Items.Add(("Extended Mags"))
            PriPerk1.Items.Add(("Thermal"))

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add(("Red Dot Sight"))
            PriPerk2.Items.Add(("Silencer"))
            PriPerk2.Items.Add(("Grenade Launcher"))
            PriPerk2.Items.Add(("ACOG Scope"))
            PriPerk2.Items.Add(("Heartbeat Sensor"))
            PriPerk2.Items.Add(("Holographic Sight"))
            PriPerk2.Items.Add(("Shoutgun"))
            PriPerk2.Items.Add(("Hybrid Sight"))
            PriPerk2.Items.Add(("Extended Mags"))
            PriPerk2.Items.Add(("Thermal"))
        End If
        ' TYP95 builds the eleven-entry lists with Rapid Fire, the same as M16A4, and takes its
        ' picture from the type95 resource.
        If Assault.SelectedItem = "TYP95" Then
            ImgPri.Image = My.Resources.type95

            PriFertig.Items.Clear()

            PriFertig.Items.Add(("Finish"))
            PriFertig.Items.Add(("Kick"))
            PriFertig.Items.Add(("Impact"))
            PriFertig.Items.Add(("Attachment"))
            PriFertig.Items.Add(("Focus"))
            PriFertig.Items.Add(("Breath"))
            PriFertig.Items.Add(("Stability"))
            PriFertig.SelectedItem = ("Stability")

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add(("Red Dot Sight"))
            PriPerk1.Items.Add(("Silencer"))
            PriPerk1.Items.Add(("Grenade Launcher"))
            PriPerk1.Items.Add(("ACOG Scope"))
            PriPerk1.Items.Add(("Rapid Fire"))
            PriPerk1.Items.Add(("Heartbeat Sensor"))
            PriPerk1.Items.Add(("Holographic Sight"))
            PriPerk1.Items.Add(("Shoutgun"))
            PriPerk1.Items.Add(("Hybrid Sight"))
            PriPerk1.Items.Add(("Extended Mags"))
            PriPerk1.Items.Add(("Thermal"))

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add(("Red Dot Sight"))
            PriPerk2.Items.Add(("Silencer"))
            PriPerk2.Items.Add(("Grenade Launcher"))
            PriPerk2.Items.Add(("ACOG Scope"))
            PriPerk2.Items.Add(("Rapid Fire"))
            PriPerk2.Items.Add(("Heartbeat Sensor"))
            PriPerk2.Items.Add(("Holographic Sight"))
            PriPerk2.Items.Add(("Shoutgun"))
            PriPerk2.Items.Add(("Hybrid Sight"))
            PriPerk2.Items.Add(("Extended Mags"))
            PriPerk2.Items.Add(("Thermal"))
        End If
        If Assault.SelectedItem = "G36C" Then
            ImgPri.Image = My.Resources.g36c

            PriFertig.Items.Clear()

            PriFertig.Items.Add(("Finish"))
            PriFertig.Items.Add(("Kick"))
            PriFertig.Items.Add(("Impact"))
            PriFertig.Items.Add(("Attachment"))
            PriFertig.Items.Add(("Focus"))
            PriFertig.Items.Add(("Breath"))
            PriFertig.Items.Add(("Stability"))
            PriFertig.SelectedItem = ("Stability")

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add(("Red Dot Sight"))
            PriPerk1.Items.Add(("Silencer"))
            PriPerk1.Items.Add(("Grenade Launcher"))
            PriPerk1.Items.Add(("ACOG Scope"))
            PriPerk1.Items.Add(("Heartbeat Sensor"))
            PriPerk1.Items.Add(("Holographic Sight"))
            PriPerk1.Items.Add(("Shoutgun"))
            PriPerk1.Items.Add(("Hybrid Sight"))
            PriPerk1.Items.Add(("Extended Mags"))
            PriPerk1.Items.Add(("Thermal"))

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add(("Red Dot Sight"))
            PriPerk2.Items.Add(("Silencer"))
            PriPerk2.Items.Add(("Grenade Launcher"))
            PriPerk2.Items.Add(("ACOG Scope"))
            PriPerk2.Items.Add(("Heartbeat Sensor"))
            PriPerk2.Items.Add(("Holographic Sight"))
            PriPerk2.Items.Add(("Shoutgun"))
            PriPerk2.Items.Add(("Hybrid Sight"))
            PriPerk2.Items.Add(("Extended Mags"))
            PriPerk2.Items.Add(("Thermal"))
        End If
        If Assault.SelectedItem = "ACR6.8" Then
            ImgPri.Image = My.Resources.acr68

            PriFertig.Items.Clear()

            PriFertig.Items.Add(("Finish"))
            PriFertig.Items.Add(("Kick"))
            PriFertig.Items.Add(("Impact"))
            PriFertig.Items.Add(("Attachment"))
            PriFertig.Items.Add(("Focus"))
            PriFertig.Items.Add(("Breath"))
            PriFertig.Items.Add(("Stability"))
            PriFertig.SelectedItem = ("Stability")

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add(("Red Dot Sight"))
            PriPerk1.Items.Add(("Silencer"))
            PriPerk1.Items.Add(("Grenade Launcher"))
            PriPerk1.Items.Add(("ACOG Scope"))
            PriPerk1.Items.Add(("Heartbeat Sensor"))
            PriPerk1.Items.Add(("Holographic Sight"))
            PriPerk1.Items.Add(("Shoutgun"))
            PriPerk1.Items.Add(("Hybrid Sight"))
            PriPerk1.Items.Add(("Extended Mags"))
            PriPerk1.Items.Add(("Thermal"))

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add(("Red Dot Sight"))
            PriPerk2.Items.Add(("Silencer"))
            PriPerk2.Items.Add(("Grenade Launcher"))
            PriPerk2.Items.Add(("ACOG Scope"))
            PriPerk2.Items.Add(("Heartbeat Sensor"))
            PriPerk2.Items.Add(("Holographic Sight"))
            PriPerk2.Items.Add(("Shoutgun"))
            PriPerk2.Items.Add(("Hybrid Sight"))
            PriPerk2.Items.Add(("Extended Mags"))
            PriPerk2.Items.Add(("Thermal"))
        End If
        ' MK14 is the third weapon whose attachment lists include Rapid Fire, again at index 4 of
        ' eleven.
        If Assault.SelectedItem = "MK14" Then
            ImgPri.Image = My.Resources.mk14

            PriFertig.Items.Clear()

            PriFertig.Items.Add(("Finish"))
            PriFertig.Items.Add(("Kick"))
            PriFertig.Items.Add(("Impact"))
            PriFertig.Items.Add(("Attachment"))
            PriFertig.Items.Add(("Focus"))
            PriFertig.Items.Add(("Breath"))
            PriFertig.Items.Add(("Stability"))
            PriFertig.SelectedItem = ("Stability")

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add(("Red Dot Sight"))
            PriPerk1.Items.Add(("Silencer"))
            PriPerk1.Items.Add(("Grenade Launcher"))
            PriPerk1.Items.Add(("ACOG Scope"))
            PriPerk1.Items.Add(("Rapid Fire"))
            PriPerk1.Items.Add(("Heartbeat Sensor"))
            PriPerk1.Items.Add(("Holographic Sight"))
            PriPerk1.Items.Add(("Shoutgun"))
            PriPerk1.Items.Add(("Hybrid Sight"))
            PriPerk1.Items.Add(("Extended Mags"))
            PriPerk1.Items.Add(("Thermal"))

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add(("Red Dot Sight"))
            PriPerk2.Items.Add(("Silencer"))
            PriPerk2.Items.Add(("Grenade Launcher"))
            PriPerk2.Items.Add(("ACOG Scope"))
            PriPerk2.Items.Add(("Rapid Fire"))
            PriPerk2.Items.Add(("Heartbeat Sensor"))
            PriPerk2.Items.Add(("Holographic Sight"))
            PriPerk2.Items.Add(("Shoutgun"))
            PriPerk2.Items.Add(("Hybrid Sight"))
            PriPerk2.Items.Add(("Extended Mags"))
            PriPerk2.Items.Add(("Thermal"))
        End If
        If Assault.SelectedItem = "AK-47" Then
            ImgPri.Image = My.Resources.ak47

            PriFertig.Items.Clear()

            PriFertig.Items.Add(("Finish"))
            PriFertig.Items.Add(("Kick"))
            PriFertig.Items.Add(("Impact"))
            PriFertig.Items.Add(("Attachment"))
            PriFertig.Items.Add(("Focus"))
            PriFertig.Items.Add(("Breath"))
            PriFertig.Items.Add(("Stability"))
            PriFertig.SelectedItem = ("Stability")

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add(("Red Dot Sight"))
            PriPerk1.Items.Add(("Silencer"))
            PriPerk1.Items.Add(("Grenade Launcher"))
            PriPerk1.Items.Add(("ACOG Scope"))
            PriPerk1.Items.Add(("Heartbeat Sensor"))
            PriPerk1.Items.Add(("Holographic Sight"))
            PriPerk1.Items.Add(("Shoutgun"))
            PriPerk1.Items.Add(("Hybrid Sight"))
            PriPerk1.Items.Add(("Extended Mags"))
            PriPerk1.Items.Add(("Thermal"))

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add(("Red Dot Sight"))
            PriPerk2.Items.Add(("Silencer"))
            PriPerk2.Items.Add(("Grenade Launcher"))
            PriPerk2.Items.Add(("ACOG Scope"))
            PriPerk2.Items.Add(("Heartbeat Sensor"))
            PriPerk2.Items.Add(("Holographic Sight"))
            PriPerk2.Items.Add(("Shoutgun"))
            PriPerk2.Items.Add(("Hybrid Sight"))
            PriPerk2.Items.Add(("Extended Mags"))
            PriPerk2.Items.Add(("Thermal"))
        End If
        If Assault.SelectedItem = "FAD" Then
            ImgPri.Image = My.Resources.fad

            PriFertig.Items.Clear()

            PriFertig.Items.Add(("Finish"))
            PriFertig.Items.Add(("Kick"))
            PriFertig.Items.Add(("Impact"))
            PriFertig.Items.Add(("Attachment"))
            PriFertig.Items.Add(("Focus"))
            PriFertig.Items.Add(("Breath"))
            PriFertig.Items.Add(("Stability"))
            PriFertig.SelectedItem = ("Stability")

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add(("Red Dot Sight"))
            PriPerk1.Items.Add(("Silencer"))
            PriPerk1.Items.Add(("Grenade Launcher"))
            PriPerk1.Items.Add(("ACOG Scope"))
            PriPerk1.Items.Add(("Heartbeat Sensor"))
            PriPerk1.Items.Add(("Holographic Sight"))
            PriPerk1.Items.Add(("Shoutgun"))
            PriPerk1.Items.Add(("Hybrid Sight"))
            PriPerk1.Items.Add(("Extended Mags"))
            PriPerk1.Items.Add(("Thermal"))

            PriPerk2.Items.Clear()
            PriPerk2.Items.Add(("Red Dot Sight"))
            PriPerk2.Items.Add(("Silencer"))
            PriPerk2.Items.Add(("Grenade Launcher"))
            PriPerk2.Items.Add(("ACOG Scope"))
            PriPerk2.Items.Add(("Heartbeat Sensor"))
            PriPerk2.Items.Add(("Holographic Sight"))
            PriPerk2.Items.Add(("Shoutgun"))
            PriPerk2.Items.Add(("Hybrid Sight"))
            PriPerk2.Items.Add(("Extended Mags"))
            PriPerk2.Items.Add(("Thermal"))
        End If
        ' These checks run whether or not a weapon matched. After a match both attachment lists
        ' were just cleared and refilled without choosing an entry, so nothing is selected and
        ' both attachment pictures are blanked; if no weapon matched, an existing selection keeps
        ' its picture.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If
        ' Builds a new Object array from PriPerk2's current entries, placed after all the blocks
        ' so it holds the freshly built list; when no weapon matched it holds whatever PriPerk2
        ' already contained. Cast(Of Object) is needed because the item collection is non-generic,
        ' so LINQ's ToArray cannot be called on it directly.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub

    ''' <summary>
    ''' Shows the picture for the text chosen in PriPerk2 in ImgAuf2. Each If compares against one
    ''' fixed text, and Grip is tested twice with the same picture, so each text leads to one image.
    ''' Text with no branch here leaves ImgAuf2 showing its previous picture; blanking it happens
    ''' only in the Assault handler when nothing is selected.
    ''' </summary>
    Private Sub PriPerk2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PriPerk2.SelectedIndexChanged
        ' The Assault handler adds neither HAMR Scope nor Grip to PriPerk2, so after a weapon
        ' change these branches cannot match until those texts are in the list.
        If PriPerk2.SelectedItem = "HAMR Scope" Then
            ImgAuf2.Image = My.Resources.hamr
        End If

        If PriPerk2.SelectedItem = "Red Dot Sight" Then
            ImgAuf2.Image = My.Resources.reddot
        End If

        If PriPerk2.SelectedItem = "Grip" Then
            ImgAuf2.Image = My.Resources.griff
        End If

        If PriPerk2.SelectedItem = "Silencer" Then
            ImgAuf2.Image = My.Resources.Silencer
        End If

        If PriPerk2.SelectedItem = "Grip" Then
            ImgAuf2.Image = My.Resources.griff
        End If

        If PriPerk2.SelectedItem = "Grenade Launcher" Then
            ImgAuf2.Image = My.Resources.granad
        End If

        If PriPerk2.SelectedItem = "ACOG Scope" Then
            ImgAuf2.Image = My.Resources.acog
        End If

        If PriPerk2.SelectedItem = "Heartbeat Sensor" Then
            ImgAuf2.Image = My.Resources.Heartbeat
        End If

        If PriPerk2.SelectedItem = "Holographic Sight" Then
            ImgAuf2.Image = My.Resources.Holographic
        End If

        ' The test text must stay identical to the entry added by the Assault handler, since the
        ' two are linked only by this string.
        If PriPerk2.SelectedItem = "Shoutgun" Then
            ImgAuf2.Image = My.Resources.MW3_Shotgun_attachment
        End If

        If PriPerk2.SelectedItem = "Hybrid Sight" Then
            ImgAuf2.Image = My.Resources.Hybrid
        End If

        If PriPerk2.SelectedItem = "Extended Mags" Then
            ImgAuf2.Image = My.Resources.Mags
        End If
        If PriPerk2.SelectedItem = "Thermal" Then
            ImgAuf2.Image = My.Resources.Thermal
        End If
        ' Rapid Fire can only be picked after M16A4, TYP95 or MK14 was chosen, the three weapons
        ' whose attachment lists contain it.
        If PriPerk2.SelectedItem = "Rapid Fire" Then
            ImgAuf2.Image = My.Resources.Rapid
        End If
    End Sub

    ''' <summary>
    ''' Maps each of eight fixed texts in ListTac to its picture in ImgTac using the same
    ''' independent-If pattern; any other text, or a change to an unlisted entry, leaves the
    ''' previous picture in place.
    ''' </summary>
    Private Sub ListTac_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListTac.SelectedIndexChanged
        If ListTac.SelectedItem = "Flash Grenade" Then
            ImgTac.Image = My.Resources.flash
        End If

        If ListTac.SelectedItem = "Concussion Grenade" Then
            ImgTac.Image = My.Resources.stun
        End If

        If ListTac.SelectedItem = "Scrambler" Then
            ImgTac.Image = My.Resources.störer
        End If

        If ListTac.SelectedItem = "EMP Grenade" Then
            ImgTac.Image = My.Resources.emp
        End If

        If ListTac.SelectedItem = "Smoke Grenade" Then
            ImgTac.Image = My.Resources.smoke
        End If

        If ListTac.SelectedItem = "Trophy System" Then
            ImgTac.Image = My.Resources.trophy
        End If

        ' Each resource name here is used as it stands and need not match the entry text, so
        ' renaming an entry only requires changing the compared string.
        If ListTac.SelectedItem = "Tactical Insertion" Then
            ImgTac.Image = My.Resources.taktikein
        End If

        If ListTac.SelectedItem = "Portable Radar" Then
            ImgTac.Image = My.Resources.tradar
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for ListDeath and ImgDeath with six texts; an entry whose text is not one of
    ''' these six leaves ImgDeath showing whatever it showed before.
    ''' </summary>
    Private Sub ListDeath_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListDeath.SelectedIndexChanged
        If ListDeath.SelectedItem = "Juiced" Then
            ImgDeath.Image = My.Resources.Juiced
        End If
        If ListDeath.SelectedItem = "Revenge" Then
            ImgDeath.Image = My.Resources.Revenge
        End If
        If ListDeath.SelectedItem = "Final Stand" Then
            ImgDeath.Image = My.Resources.Final_Stand
        End If
        If ListDeath.SelectedItem = "Martyrium" Then
            ImgDeath.Image = My.Resources.Martyrium
        End If
        ' This text includes an apostrophe and must match the list entry exactly for the Deadman
        ' picture to appear.
        If ListDeath.SelectedItem = "Deadman's hand" Then
            ImgDeath.Image = My.Resources.Deadman
        End If
        If ListDeath.SelectedItem = "Hollow Points" Then
            ImgDeath.Image = My.Resources.Hollow_Points
        End If
    End Sub

    ''' <summary>
    ''' Shows one of the three controls Launchers, MachinePistols and HandGun for the chosen
    ''' category and hides the other two, so after a recognised choice exactly one of them is
    ''' visible. Text matching none of the three categories leaves all visibility as it was.
    ''' </summary>
    Private Sub ListSecin_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListSecin.SelectedIndexChanged
        If ListSecin.SelectedItem = "Hand Guns" Then
            Launchers.Visible = False
            MachinePistols.Visible = False
            HandGun.Visible = True
        End If
        ' Only this branch changes SecPerk, hiding it; choosing Hand Guns or Machine Pistols
        ' afterwards leaves SecPerk hidden, because neither of those branches sets it visible
        ' again.
        If ListSecin.SelectedItem = "Launchers" Then
            Launchers.Visible = True
            MachinePistols.Visible = False
            HandGun.Visible = False
            SecPerk.Visible = False
        End If
        ' Like the Hand Guns branch, this one sets all three group controls explicitly, so the
        ' result does not depend on which category was shown before.
        If ListSecin.SelectedItem = "Machine Pistols" Then
            Launchers.Visible = False
            MachinePistols.Visible = True
            HandGun.Visible = False
        End If
    End Sub

End Class
