Partial Public Class Team2Classe5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the picture and the attachment lists for the chosen assault rifle. The Ifs are
    ''' separate rather than ElseIf, but the rifle names are distinct, so at most one branch runs. A
    ''' name with no branch, or no selection at all, leaves ImgPri and all three lists showing the
    ''' previous rifle's contents.
    ''' </summary>
    Private Sub Assault_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Assault.SelectedIndexChanged
        ' Comparing the Object from SelectedItem with a String is late bound and compiles only
        ' with Option Strict Off. A Nothing selection compares as an empty string, so it matches
        ' no branch instead of throwing.
        If Assault.SelectedItem = "M4A1" Then
            ' The picture is replaced before the lists are rebuilt. It comes from the generated
            ' resource property m4a1, so renaming that resource breaks this line at compile time
            ' rather than silently.
            ImgPri.Image = My.Resources.m4a1

            ' Clearing before adding keeps one copy of each entry. Without it, choosing a rifle
            ' again would append the whole list a second time.
            PriFertig.Items.Clear()

            ' Rifles get seven proficiencies in this order, with Breath at index 5 and Stability
            ' last at index 6. Every rifle branch in this handler adds the same seven, so here an
            ' index always names the same proficiency.
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            ' Selecting by text finds Stability at index 6, so the list opens on its last entry.
            ' Setting the selection from code raises PriFertig's SelectedIndexChanged, so any
            ' handler for that event runs now, before the attachment lists below are rebuilt.
            PriFertig.SelectedItem = "Stability"

            ' PriPerk1 and PriPerk2 always receive the same entries in the same order, so either
            ' slot can hold any attachment the rifle allows.
            PriPerk1.Items.Clear()

            ' Slot 1 holds ten entries for this rifle, indices 0 to 9: Red Dot Sight at 0, ACOG
            ' Scope at 3, Thermal at 9. PriPerk2_SelectedIndexChanged matches these same texts to
            ' pick a picture, so the spelling must stay identical.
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

            ' Clearing also empties PriPerk2's selection. After this branch its SelectedItem is
            ' Nothing, so the check near the end of the handler removes ImgAuf2's picture.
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

        ' M16A4 shares the proficiency list and the Stability default with M4A1. Its attachment
        ' lists differ only by Rapid Fire, which is inserted in both slots.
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
            ' Only M16A4, TYP95 and MK14 add "Rapid Fire", always right after "ACOG Scope". That
            ' gives them 11 attachments against 10 for the other rifles. Keep both attachment
            ' lists in step when changing this.
            PriPerk1.Items.Add("Rapid Fire")
            ' Because Rapid Fire takes index 4, every later entry sits one place higher than for
            ' the ten-entry rifles. For example, Heartbeat Sensor is index 5 here but 4 for M4A1,
            ' and Thermal is 10 instead of 9. Code that maps indexes rather than texts must allow
            ' for this.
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
            ' Slot 2 gets Rapid Fire at the same index 4 as slot 1, so for this rifle an index
            ' names the same attachment in either slot.
            PriPerk2.Items.Add("Rapid Fire")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")

        End If

        ' SCAR-L uses exactly the ten-entry lists of M4A1, and only the picture differs. The
        ' hyphen in the item text has no counterpart in the resource name scarl.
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

        ' CM901 keeps the ten-entry lists. Its resource property is written in capitals, while the
        ' other rifle pictures here use lowercase names.
        If Assault.SelectedItem = "CM901" Then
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

        ' The item text TYP95 and the resource name type95 differ, so only this literal ties the
        ' list entry to the branch. TYP95 is the second of the three rifles with Rapid Fire.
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

        ' G36C has the ten-entry lists and the Stability default, like most rifles in this
        ' handler.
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

        ' The item text ACR6.8 contains a dot, which a resource property name cannot, so the
        ' picture comes from acr68. The literal must keep the dot to match the list entry.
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

        ' MK14 is the last rifle with the eleven-entry lists, with Rapid Fire at index 4 in both
        ' slots.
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

        ' AK-47 must be matched with its hyphen. Its picture property ak47 has none, because a
        ' hyphen cannot appear in a property name.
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

        ' FAD is the last branch. A rifle added to the Assault list needs a branch like these, or
        ' choosing it leaves the previous rifle's picture and lists on screen.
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
        ' These two checks run after every branch, matched or not. After any matching branch both
        ' attachment lists were cleared, so both pictures are removed. When nothing matched, a
        ' picture is removed only if its slot already had no selection, so a shown selection keeps
        ' its picture.
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If

        ' The snapshot is taken last so it holds the list just built, for example 10 entries for
        ' M4A1 and 11 for M16A4. ToArray makes a new array, so later changes to PriPerk2.Items do
        ' not alter it. When no branch matched, it copies the previous rifle's entries again.
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub

    ''' <summary>
    ''' Shows the picture for the second attachment. The strings must match the entries added in the
    ''' rifle handler exactly as spelled. Renaming an entry there without renaming it here leaves
    ''' the old picture in place.
    ''' </summary>
    Private Sub PriPerk2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriPerk2.SelectedIndexChanged
        ' An empty selection matches no branch, so ImgAuf2 keeps its last picture whenever
        ' PriPerk2 has nothing selected.
        If PriPerk2.SelectedItem = "HAMR Scope" Then
            ' Each test runs on every change because the Ifs are separate, and when more than one
            ' matches, the last assignment wins. Every branch assigns a fixed resource and none
            ' assigns Nothing, so no entry ever blanks ImgAuf2.
            ImgAuf2.Image = My.Resources.hamr
        End If
        If PriPerk2.SelectedItem = "Red Dot Sight" Then
            ' Red Dot Sight is index 0 in both attachment lists for every rifle in this class.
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
            ' Every rifle in this class offers Grenade Launcher, at index 2 in both slots.
            ImgAuf2.Image = My.Resources.granad
        End If
        If PriPerk2.SelectedItem = "ACOG Scope" Then
            ' ACOG Scope sits at index 3 in every rifle list, just before the place where Rapid
            ' Fire is inserted for three rifles.
            ImgAuf2.Image = My.Resources.acog
        End If

        If PriPerk2.SelectedItem = "Heartbeat Sensor" Then
            ' Resource names differ from the entry text here and below (Heartbeat, Holographic,
            ' Hybrid, Mags). A picture is found only through the property written in each branch.
            ImgAuf2.Image = My.Resources.Heartbeat
        End If
        If PriPerk2.SelectedItem = "Holographic Sight" Then
            ImgAuf2.Image = My.Resources.Holographic
        End If
        ' The entry text "Shoutgun" is the key here and in both attachment lists, so all three
        ' places must change together.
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
        If PriPerk2.SelectedItem = "Rapid Fire" Then
            ' Rapid Fire is tested last. The order does not matter, since the texts are distinct
            ' and at most one of them matches. In this class only M16A4, TYP95 and MK14 add this
            ' entry, so only those rifles reach this branch.
            ImgAuf2.Image = My.Resources.Rapid
        End If
    End Sub


    ''' <summary>
    ''' Shows the picture for the chosen tactical item. An unmatched name or no selection keeps the
    ''' previous picture.
    ''' </summary>
    Private Sub ListTac_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListTac.SelectedIndexChanged
        ' The flash and concussion grenades map to resources named flash and stun. The item text,
        ' not the resource name, is what must match the ListTac entries.
        If ListTac.SelectedItem = "Flash Grenade" Then
            ImgTac.Image = My.Resources.flash
        End If
        If ListTac.SelectedItem = "Concussion Grenade" Then
            ImgTac.Image = My.Resources.stun
        End If
        If ListTac.SelectedItem = "Scrambler" Then
            ' The resource property name contains a non-ASCII letter, which Visual Basic
            ' identifiers allow. Renaming the resource to plain ASCII would need this line changed
            ' too.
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
        If ListTac.SelectedItem = "Tactical Insertion" Then
            ' The tests are separate Ifs with distinct texts, so each change runs all eight and at
            ' most one assigns ImgTac.
            ImgTac.Image = My.Resources.taktikein
        End If
        If ListTac.SelectedItem = "Portable Radar" Then
            ImgTac.Image = My.Resources.tradar
        End If

    End Sub

    ''' <summary>
    ''' Shows the picture for the chosen death perk. As with the other pickers, each string must
    ''' match its list entry exactly as spelled, including "Deadman's hand" with its apostrophe. An
    ''' unmatched name leaves ImgDeath unchanged.
    ''' </summary>
    Private Sub ListDeath_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListDeath.SelectedIndexChanged
        ' Six death perks are handled, and each text maps to one resource. No branch clears
        ' ImgDeath, so a selection outside these six keeps the last picture.
        If ListDeath.SelectedItem = "Juiced" Then
            ImgDeath.Image = My.Resources.Juiced
        End If
        If ListDeath.SelectedItem = "Revenge" Then
            ImgDeath.Image = My.Resources.Revenge
        End If
        If ListDeath.SelectedItem = "Final Stand" Then
            ' The resource property for this two-word entry uses an underscore, Final_Stand, since
            ' a property name cannot contain a space. The same holds for Hollow_Points below.
            ImgDeath.Image = My.Resources.Final_Stand
        End If
        If ListDeath.SelectedItem = "Martyrium" Then
            ImgDeath.Image = My.Resources.Martyrium
        End If
        If ListDeath.SelectedItem = "Deadman's hand" Then
            ImgDeath.Image = My.Resources.Deadman
        End If
        If ListDeath.SelectedItem = "Hollow Points" Then
            ImgDeath.Image = My.Resources.Hollow_Points
        End If
    End Sub

    ''' <summary>
    ''' Makes only the chosen secondary category's weapon list visible. Each branch sets the Visible
    ''' flag of all three lists, so whichever category was shown before is hidden. An unlisted or
    ''' empty selection changes nothing.
    ''' </summary>
    Private Sub ListSecin_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListSecin.SelectedIndexChanged
        ' Only the Visible flags of the lists change here. The weapon selections inside the hidden
        ' lists are not reset, so a list shown again keeps its earlier choice.
        If ListSecin.SelectedItem = "Hand Guns" Then
            Launchers.Visible = False
            MachinePistols.Visible = False
            HandGun.Visible = True


        End If
        ' Launchers is shown and the other two are hidden, so exactly one of the three lists is
        ' visible after any matching pick.
        If ListSecin.SelectedItem = "Launchers" Then
            Launchers.Visible = True
            MachinePistols.Visible = False
            HandGun.Visible = False
            ' SecPerk is set only in this branch. The Hand Guns and Machine Pistols branches never
            ' set it, so once Launchers has been chosen it stays hidden after switching to either
            ' of them.
            SecPerk.Visible = False
        End If
        ' The three Ifs have distinct texts, so at most one runs, and the most recent matching
        ' pick decides which list is visible. The literal must match the ListSecin entry exactly,
        ' including the space.
        If ListSecin.SelectedItem = "Machine Pistols" Then
            Launchers.Visible = False
            MachinePistols.Visible = True
            HandGun.Visible = False

        End If


    End Sub
End Class
