Partial Public Class Team1Classe2
    Inherits System.Windows.Forms.Form


    'PRIMÄRWAFFEN BOX
    Private Sub Assault_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Assault.SelectedIndexChanged

        ' SelectedItem is an Object, so each "=" against a string literal is a late-bound
        ' comparison. It needs Option Strict Off and matches the item's text exactly. The blocks
        ' are separate Ifs rather than ElseIf, but the names differ, so at most one runs per
        ' change. A name not listed here changes nothing: ImgPri and all three lists keep whatever
        ' the previous weapon left in them.
        If Assault.SelectedItem = "M4A1" Then 'Bild für Assault Gun e.g. M4A1
            ImgPri.Image = My.Resources.m4a1

            'löscht den Text in der Box, damit die Items nicht doppelt sin!
            PriFertig.Items.Clear()

            'fügt dann dort alle Items nochmal ein, wo anzahl der eingabdaten immer gleich bleibt!
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")

            'zeigt das Textfeld mit default value an!
            PriFertig.SelectedItem = "Stability"


            ' Clear removes the current pick along with the items, so every weapon change forces a
            ' new attachment choice. Without it, each change would append another copy of every
            ' name.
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

            ' PriPerk2 gets the same names, in the same order, as PriPerk1 just above. The end of
            ' this handler clears ImgAuf2, so the last weapon's attachment picture is not shown.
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


        ' Same steps as M4A1, but the two attachment lists here also include Rapid Fire.
        If Assault.SelectedItem = "M16A4" Then 'Bild für Assault Gun e.g. M16A4
            ImgPri.Image = My.Resources.m16a4

            'löscht den Text in der Box, damit die Items nicht doppelt sin!
            PriFertig.Items.Clear()

            'fügt dann dort alle Items nochmal ein, wo anzahl der eingabdaten immer gleich bleibt!
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")

            'zeigt das Textfeld mit default value an!
            PriFertig.SelectedItem = "Stability"


            PriPerk1.Items.Clear()

            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            ' Rapid Fire is offered only for M16A4, TYP95 and MK14. It sits right after ACOG Scope
            ' in both lists, so those weapons get eleven entries instead of ten. Keep PriPerk1 and
            ' PriPerk2 in step when editing any block.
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


        If Assault.SelectedItem = "SCAR-L" Then 'Bild für Assault Gun e.g. SCAR-L
            ImgPri.Image = My.Resources.scarl

            'löscht den Text in der Box, damit die Items nicht doppelt sin!
            PriFertig.Items.Clear()

            'fügt dann dort alle Items nochmal ein, wo anzahl der eingabdaten immer gleich bleibt!
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")

            'zeigt das Textfeld mit default value an!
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


        If Assault.SelectedItem = "CM901" Then 'Bild für Assault Gun e.g. CM901
            ImgPri.Image = My.Resources.CM901

            'löscht den Text in der Box, damit die Items nicht doppelt sin!
            PriFertig.Items.Clear()

            'fügt dann dort alle Items nochmal ein, wo anzahl der eingabdaten immer gleich bleibt!
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")

            'zeigt das Textfeld mit default value an!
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


        If Assault.SelectedItem = "TYP95" Then 'Bild für Assault Gun e.g. TYP95
            ImgPri.Image = My.Resources.type95

            'löscht den Text in der Box, damit die Items nicht doppelt sin!
            PriFertig.Items.Clear()

            'fügt dann dort alle Items nochmal ein, wo anzahl der eingabdaten immer gleich bleibt!
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")

            'zeigt das Textfeld mit default value an!
            PriFertig.SelectedItem = "Stability"


            PriPerk1.Items.Clear()

            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            ' Same eleven-entry list as M16A4, with Rapid Fire after ACOG Scope.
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

        If Assault.SelectedItem = "G36C" Then 'Bild für Assault Gun e.g. G36C
            ImgPri.Image = My.Resources.g36c

            'löscht den Text in der Box, damit die Items nicht doppelt sin!
            PriFertig.Items.Clear()

            'fügt dann dort alle Items nochmal ein, wo anzahl der eingabdaten immer gleich bleibt!
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")

            'zeigt das Textfeld mit default value an!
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


        If Assault.SelectedItem = "ACR6.8" Then 'Bild für Assault Gun e.g. ACR6.8
            ImgPri.Image = My.Resources.acr68

            'löscht den Text in der Box, damit die Items nicht doppelt sin!
            PriFertig.Items.Clear()

            'fügt dann dort alle Items nochmal ein, wo anzahl der eingabdaten immer gleich bleibt!
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")

            'zeigt das Textfeld mit default value an!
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


        If Assault.SelectedItem = "MK14" Then 'Bild für Assault Gun e.g. MK14
            ImgPri.Image = My.Resources.mk14

            'löscht den Text in der Box, damit die Items nicht doppelt sin!
            PriFertig.Items.Clear()

            'fügt dann dort alle Items nochmal ein, wo anzahl der eingabdaten immer gleich bleibt!
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")

            'zeigt das Textfeld mit default value an!
            PriFertig.SelectedItem = "Stability"


            PriPerk1.Items.Clear()

            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            ' Same eleven-entry list as M16A4, with Rapid Fire after ACOG Scope.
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


        If Assault.SelectedItem = "AK-47" Then 'Bild für Assault Gun e.g. AK-47
            ImgPri.Image = My.Resources.ak47

            'löscht den Text in der Box, damit die Items nicht doppelt sin!
            PriFertig.Items.Clear()

            'fügt dann dort alle Items nochmal ein, wo anzahl der eingabdaten immer gleich bleibt!
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")

            'zeigt das Textfeld mit default value an!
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


        If Assault.SelectedItem = "FAD" Then 'Bild für Assault Gun e.g. FAD
            ImgPri.Image = My.Resources.fad

            'löscht den Text in der Box, damit die Items nicht doppelt sin!
            PriFertig.Items.Clear()

            'fügt dann dort alle Items nochmal ein, wo anzahl der eingabdaten immer gleich bleibt!
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")

            'zeigt das Textfeld mit default value an!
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
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If

        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub
    '----------------------------------------------------------------------------------------------
    'PRIMÄRWAFFEN BOX ENDE
    '----------------------------------------------------------------------------------------------


    'AUFSÄTZE BOX LINKS
    Private Sub PriPerk2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriPerk2.SelectedIndexChanged
        'Bilder für die Aufsätze des Primär Waffe! (PriPerk2)

        'AUFSATZ VON LINKE BOX
        If PriPerk2.SelectedItem = "HAMR Scope" Then
            ' Shows the picture for the attachment picked in PriPerk2. Each test must match the
            ' text added in the Assault handler character for character. A name that matches no
            ' branch leaves the previous picture in place.
            ImgAuf2.Image = My.Resources.hamr 'e.g. HAMR Scope
        End If

        If PriPerk2.SelectedItem = "Red Dot Sight" Then
            ImgAuf2.Image = My.Resources.reddot 'e.g. Red Dot Sight
        End If

        If PriPerk2.SelectedItem = "Grip" Then
            ImgAuf2.Image = My.Resources.griff 'e.g. Grip
        End If

        If PriPerk2.SelectedItem = "Silencer" Then
            ImgAuf2.Image = My.Resources.Silencer 'e.g. Silencer
        End If

        If PriPerk2.SelectedItem = "Grip" Then
            ImgAuf2.Image = My.Resources.griff 'e.g. Grip
        End If

        If PriPerk2.SelectedItem = "Grenade Launcher" Then
            ImgAuf2.Image = My.Resources.granad 'e.g. Grenade Launcher
        End If

        If PriPerk2.SelectedItem = "ACOG Scope" Then
            ImgAuf2.Image = My.Resources.acog 'e.g. ACOG Scope
        End If

        If PriPerk2.SelectedItem = "Heartbeat Sensor" Then
            ImgAuf2.Image = My.Resources.Heartbeat 'e.g. Heartbeat Sensor
        End If

        If PriPerk2.SelectedItem = "Holographic Sight" Then
            ImgAuf2.Image = My.Resources.Holographic 'e.g. Holographic Sight
        End If

        ' The list entry reads "Shoutgun" while the resource is the shotgun attachment picture.
        ' Renaming the entry means changing every Add call in the Assault handler as well as this
        ' test, or the picture will stop appearing.
        If PriPerk2.SelectedItem = "Shoutgun" Then
            ImgAuf2.Image = My.Resources.MW3_Shotgun_attachment 'e.g. Shoutgun
        End If

        If PriPerk2.SelectedItem = "Hybrid Sight" Then
            ImgAuf2.Image = My.Resources.Hybrid 'e.g. Hybrid Sight
        End If

        If PriPerk2.SelectedItem = "Extended Mags" Then
            ImgAuf2.Image = My.Resources.Mags 'e.g. Extended Mags
        End If

        If PriPerk2.SelectedItem = "Thermal" Then
            ImgAuf2.Image = My.Resources.Thermal 'e.g. Thermal
        End If

        ' Rapid Fire only appears in the lists built for M16A4, TYP95 and MK14, so this branch can
        ' only match after one of those weapons was chosen.
        If PriPerk2.SelectedItem = "Rapid Fire" Then
            ImgAuf2.Image = My.Resources.Rapid 'e.g. Rapid Fire
        End If
    End Sub

    '----------------------------------------------------------------------------------------------
    'AUFSÄTZE BOX LINKS ENDE
    '----------------------------------------------------------------------------------------------


    'TAKTISCHE ITEMS ANFANG
    Private Sub ListTac_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListTac.SelectedIndexChanged

        ' Shows the picture for the picked tactical item in ImgTac. Entries in ListTac must be
        ' spelled exactly as tested here. An entry that matches no branch leaves the previous
        ' picture.
        If ListTac.SelectedItem = "Flash Grenade" Then
            ImgTac.Image = My.Resources.flash 'e.g. Flash
        End If

        If ListTac.SelectedItem = "Concussion Grenade" Then
            ImgTac.Image = My.Resources.stun 'e.g. Stun
        End If

        If ListTac.SelectedItem = "Scrambler" Then
            ' The resource name is taken as it stands; the comparison still uses the English item
            ' text "Scrambler".
            ImgTac.Image = My.Resources.störer 'e.g. Scrambler
        End If

        If ListTac.SelectedItem = "EMP Grenade" Then
            ImgTac.Image = My.Resources.emp 'e.g. EMP
        End If

        If ListTac.SelectedItem = "Smoke Grenade" Then
            ImgTac.Image = My.Resources.smoke 'e.g. Smoke
        End If

        If ListTac.SelectedItem = "Trophy System" Then
            ImgTac.Image = My.Resources.trophy 'e.g. Trophy
        End If

        If ListTac.SelectedItem = "Tactical Insertion" Then
            ImgTac.Image = My.Resources.taktikein 'e.g. Tactical Insertion
        End If

        If ListTac.SelectedItem = "Portable Radar" Then
            ImgTac.Image = My.Resources.tradar 'e.g. Portable Radar
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as ListTac: the picked perk's exact text selects the ImgDeath picture. Text
    ''' that matches no branch leaves the old picture showing.
    ''' </summary>
    Private Sub ListDeath_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListDeath.SelectedIndexChanged

        If ListDeath.SelectedItem = "Juiced" Then
            ImgDeath.Image = My.Resources.Juiced 'e.g. Juiced
        End If

        If ListDeath.SelectedItem = "Revenge" Then
            ImgDeath.Image = My.Resources.Revenge 'e.g. Revenge
        End If

        If ListDeath.SelectedItem = "Final Stand" Then
            ImgDeath.Image = My.Resources.Final_Stand 'e.g. Final Stand
        End If

        If ListDeath.SelectedItem = "Martyrium" Then
            ImgDeath.Image = My.Resources.Martyrium 'e.g. Martyrium
        End If

        ' The match is on "Deadman's hand" with a lower-case h, while the picture is named
        ' Deadman. The ListDeath entry must use exactly this spelling, or picking it shows nothing
        ' new.
        If ListDeath.SelectedItem = "Deadman's hand" Then
            ImgDeath.Image = My.Resources.Deadman 'e.g. Deadman's Hand
        End If

        If ListDeath.SelectedItem = "Hollow Points" Then
            ImgDeath.Image = My.Resources.Hollow_Points 'e.g. Hollow Points
        End If
    End Sub

    ''' <summary>
    ''' For each known category, exactly one of Launchers, MachinePistols and HandGun ends up
    ''' visible. Any other text matches no branch and leaves every visibility as it was.
    ''' </summary>
    Private Sub ListSecin_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListSecin.SelectedIndexChanged

        If ListSecin.SelectedItem = "Hand Guns" Then
            Launchers.Visible = False
            MachinePistols.Visible = False
            HandGun.Visible = True
        End If

        If ListSecin.SelectedItem = "Launchers" Then
            Launchers.Visible = True
            MachinePistols.Visible = False
            HandGun.Visible = False
            ' Only this branch touches SecPerk here, and it hides it. The ListSecin handler in
            ' Team1Classe2.vb shows it again for Hand Guns and Machine Pistols.
            SecPerk.Visible = False
        End If

        If ListSecin.SelectedItem = "Machine Pistols" Then
            Launchers.Visible = False
            MachinePistols.Visible = True
            HandGun.Visible = False
        End If

    End Sub


End Class
