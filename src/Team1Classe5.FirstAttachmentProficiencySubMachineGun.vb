Partial Public Class Team1Classe5
    Inherits System.Windows.Forms.Form

    ' PriPerk2's entries as the last gun pick loaded them.
    Private priPerk2Items As Object() = {}

    ''' <summary>
    ''' Every matching branch removes entries from PriPerk2 once the entries that the previous pick
    ''' removed are back. Items.Remove does nothing when the text is absent, so removing an entry twice is harmless.
    ''' </summary>
    Private Sub PriPerk1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriPerk1.SelectedIndexChanged
        ' Put back what the previous first attachment took out; the second slot keeps its pick.
        Dim secondAttachment As Object = PriPerk2.SelectedItem
        PriPerk2.Items.Clear()
        PriPerk2.Items.AddRange(priPerk2Items)
        PriPerk2.SelectedItem = secondAttachment
        'Set Aufsatz picture
        If (PriPerk1.SelectedItem = "Red Dot Sight") Then
            ' A sight in the first slot removes every sight from PriPerk2, itself included, so
            ' only one sight can be fitted across both slots. Removal matches by string equality,
            ' so these names must be spelled exactly as the SuBMA handler adds them.
            ImgAuf.Image = My.Resources.reddot
            'Remove used attachment
            'Red Dot Sight
            PriPerk2.Items.Remove("Red Dot Sight")
            'HAMR Scope
            PriPerk2.Items.Remove("HAMR Scope")
            'Acog Scope
            PriPerk2.Items.Remove("ACOG Scope")
            'Holographic Sight
            PriPerk2.Items.Remove("Holographic Sight")
            'Hybrid Sight
            PriPerk2.Items.Remove("Hybrid Sight")
            'Thermal
            PriPerk2.Items.Remove("Thermal")
        End If

        'HAMR Scope
        If (PriPerk1.SelectedItem = "HAMR Scope") Then
            ImgAuf.Image = My.Resources.hamr
            'Remove used attachment
            'Red Dot Sight
            PriPerk2.Items.Remove("Red Dot Sight")
            'HAMR Scope
            PriPerk2.Items.Remove("HAMR Scope")
            'Acog Scope
            PriPerk2.Items.Remove("ACOG Scope")
            'Holographic Sight
            PriPerk2.Items.Remove("Holographic Sight")
            'Hybrid Sight
            PriPerk2.Items.Remove("Hybrid Sight")
            'Thermal
            PriPerk2.Items.Remove("Thermal")
        End If
        'Silencer
        If (PriPerk1.SelectedItem = "Silencer") Then
            ' A non-sight attachment removes only its own entry, so it cannot be chosen twice, but
            ' every other attachment stays available in PriPerk2.
            ImgAuf.Image = My.Resources.Silencer
            'Remove used attachment
            'Silencer
            PriPerk2.Items.Remove("Silencer")
        End If
        'Grip
        If (PriPerk1.SelectedItem = "Grip") Then
            ImgAuf.Image = My.Resources.griff
            'Remove used attachment
            'Grip
            PriPerk2.Items.Remove("Grip")
        End If
        'Grenade Launcher
        If (PriPerk1.SelectedItem = "Grenade Launcher") Then
            ImgAuf.Image = My.Resources.granad
            'Remove used attachment
            'Grenade Launcher
            PriPerk2.Items.Remove("Grenade Launcher")
        End If


        'ACOG Scope
        If (PriPerk1.SelectedItem = "ACOG Scope") Then
            ImgAuf.Image = My.Resources.acog
            'Remove used attachment
            'Red Dot Sight
            PriPerk2.Items.Remove("Red Dot Sight")
            'HAMR Scope
            PriPerk2.Items.Remove("HAMR Scope")
            'Acog Scope
            PriPerk2.Items.Remove("ACOG Scope")
            'Holographic Sight
            PriPerk2.Items.Remove("Holographic Sight")
            'Hybrid Sight
            PriPerk2.Items.Remove("Hybrid Sight")
            'Thermal
            PriPerk2.Items.Remove("Thermal")
        End If
        'Heartbeat Sensor
        If (PriPerk1.SelectedItem = "Heartbeat Sensor") Then
            ImgAuf.Image = My.Resources.Heartbeat
            'Remove used attachment
            'Heartbeat Sensor
            PriPerk2.Items.Remove("Heartbeat Sensor")
        End If
        'Holographic Sight
        If (PriPerk1.SelectedItem = "Holographic Sight") Then
            ImgAuf.Image = My.Resources.Holographic
            'Remove used attachment
            'Red Dot Sight
            PriPerk2.Items.Remove("Red Dot Sight")
            'HAMR Scope
            PriPerk2.Items.Remove("HAMR Scope")
            'Acog Scope
            PriPerk2.Items.Remove("ACOG Scope")
            'Holographic Sight
            PriPerk2.Items.Remove("Holographic Sight")
            'Hybrid Sight
            PriPerk2.Items.Remove("Hybrid Sight")
            'Thermal
            PriPerk2.Items.Remove("Thermal")
        End If
        'Grip
        If (PriPerk1.SelectedItem = "Grip") Then
            ImgAuf.Image = My.Resources.griff
            'Remove used attachment
            'Grip
            PriPerk2.Items.Remove("Grip")
        End If
        'Shoutgun
        If (PriPerk1.SelectedItem = "Shoutgun") Then
            ImgAuf.Image = My.Resources.MW3_Shotgun_attachment
            'Remove used attachment
            'Shoutgun
            PriPerk2.Items.Remove("Shoutgun")
        End If
        'Hybrid Sight
        If (PriPerk1.SelectedItem = "Hybrid Sight") Then
            ImgAuf.Image = My.Resources.Hybrid
            'Remove used attachment
            'Red Dot Sight
            PriPerk2.Items.Remove("Red Dot Sight")
            'HAMR Scope
            PriPerk2.Items.Remove("HAMR Scope")
            'Acog Scope
            PriPerk2.Items.Remove("ACOG Scope")
            'Holographic Sight
            PriPerk2.Items.Remove("Holographic Sight")
            'Hybrid Sight
            PriPerk2.Items.Remove("Hybrid Sight")
            'Thermal
            PriPerk2.Items.Remove("Thermal")
        End If
        'Extended Mag
        If (PriPerk1.SelectedItem = "Extended Mags") Then
            ImgAuf.Image = My.Resources.Mags
            'Remove used attachment
            'Extended Mags
            PriPerk2.Items.Remove("Extended Mags")
        End If
        'Thermal
        If (PriPerk1.SelectedItem = "Thermal") Then
            ImgAuf.Image = My.Resources.Thermal
            'Remove used attachment
            'Red Dot Sight
            PriPerk2.Items.Remove("Red Dot Sight")
            'HAMR Scope
            PriPerk2.Items.Remove("HAMR Scope")
            'Acog Scope
            PriPerk2.Items.Remove("ACOG Scope")
            'Holographic Sight
            PriPerk2.Items.Remove("Holographic Sight")
            'Hybrid Sight
            PriPerk2.Items.Remove("Hybrid Sight")
            'Thermal
            PriPerk2.Items.Remove("Thermal")
        End If
        'Rapid Fire
        If (PriPerk1.SelectedItem = "Rapid Fire") Then
            ImgAuf.Image = My.Resources.Rapid
            'Remove used attachment
            'Rapid Fire
            PriPerk2.Items.Remove("Rapid Fire")
        End If
    End Sub

    ''' <summary>
    ''' Only "Attachment" makes PriPerk2 visible, and each other listed proficiency hides it. Hiding
    ''' leaves PriPerk2's items and selection as they were. A selection that matches no branch
    ''' leaves both PriPerk2's visibility and ImgFert unchanged.
    ''' </summary>
    Private Sub PriFertig_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriFertig.SelectedIndexChanged
        'Attachment
        If (PriFertig.SelectedItem = "Attachment") Then
            ' This shows PriPerk2 again after another proficiency hid it, with whatever entries it
            ' still held before.
            PriPerk2.Visible = True
            ImgFert.Image = My.Resources.attachmensts
        End If
        'Breath
        If (PriFertig.SelectedItem = "Breath") Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.breat
        End If
        'Damage
        If (PriFertig.SelectedItem = "Damage") Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.damage
        End If
        'Focus
        If (PriFertig.SelectedItem = "Focus") Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.focus
        End If
        'Impact
        If (PriFertig.SelectedItem = "Impact") Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.impact
        End If
        'Kick
        If (PriFertig.SelectedItem = "Kick") Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.Kick
        End If
        'Melee
        If (PriFertig.SelectedItem = "Melee") Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.melee
        End If
        'Range
        If (PriFertig.SelectedItem = "Range") Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.Range
        End If
        'Speed
        If (PriFertig.SelectedItem = "Speed") Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.speed
        End If
        'Stability
        If (PriFertig.SelectedItem = "Stability") Then
            PriPerk2.Visible = False
            ImgFert.Image = My.Resources.Stability
        End If

        If (PriFertig.SelectedItem = "Finish") Then
            PriPerk2.Visible = False
            ImgFert.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Each weapon branch rebuilds all three lists from scratch. The PriPerk2 list is kept at the
    ''' end for the PriPerk1 handler, which starts from it on each pick. The six branches load
    ''' identical lists and differ only in the picture placed in ImgPri.
    ''' </summary>
    Private Sub SuBMA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuBMA.SelectedIndexChanged
        'MP5
        If (SuBMA.SelectedItem = "MP5") Then
            ' ImgFert follows the preselected proficiency, and the end of this handler clears ImgAuf,
            ' so no icon picked for the previous weapon stays.
            ImgPri.Image = My.Resources.mp5
            'Finish
            PriFertig.Items.Clear()
            ' Clearing first keeps entries from stacking up when the weapon is switched
            ' repeatedly.
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            'Perk
            PriPerk1.Items.Clear()
            ' PriPerk1 and PriPerk2 receive the same entries in the same order. The PriPerk1
            ' handler relies on this when it removes matching text from PriPerk2.
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            'Perk
            PriPerk2.Items.Clear()
            ' Reloading PriPerk2 in full undoes every removal made for the previous first
            ' attachment.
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
        'UMP45
        If (SuBMA.SelectedItem = "UMP45") Then
            ImgPri.Image = My.Resources.ump45

            'Finish
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            'Perk 1
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            'Perk 2
            PriPerk2.Items.Clear()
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
        'PP90M1
        If (SuBMA.SelectedItem = "PP90M1") Then
            ImgPri.Image = My.Resources.pp90m1
            'Finish
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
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
        'P90
        If (SuBMA.SelectedItem = "P90") Then
            ImgPri.Image = My.Resources.p90
            'Finish
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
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
        'PM-9
        If (SuBMA.SelectedItem = "PM-9") Then
            ImgPri.Image = My.Resources.pm9
            'Finish
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = ("Stability")
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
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
        'MP7
        If (SuBMA.SelectedItem = "MP7") Then
            ImgPri.Image = My.Resources.mp7
            'Finish
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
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
        If PriPerk1.SelectedItem Is Nothing Then
            ImgAuf.Image = Nothing
        End If
        If PriPerk2.SelectedItem Is Nothing Then
            ImgAuf2.Image = Nothing
        End If
        priPerk2Items = PriPerk2.Items.Cast(Of Object).ToArray()
    End Sub
End Class
