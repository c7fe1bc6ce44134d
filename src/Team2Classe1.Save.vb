Partial Public Class Team2Classe1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the save button for this form. Each list is checked on its own, with no Else, so
    ''' every list that has a matching selection rewrites its fixed line of the file named in
    ''' Form1.saveunder.Text. A list with nothing selected writes nothing, and the file keeps
    ''' whatever that line already held.
    ''' </summary>
    Private Sub MButton2_Click(sender As Object, e As EventArgs) Handles MButton2.Click

        ' SelectedItem is an Object compared to a string with late binding. When nothing is
        ' selected it is Nothing, which compares unequal to every label here, so the block is
        ' skipped. The label must match the list item text as stored in the list, or no line is
        ' written.
        If ListDeath.SelectedItem = "Juiced" Then
            ChangeLine(Form1.saveunder.Text, 390, "gameOpt defaultClasses.allies.[0].class.deathstreak specialty_juiced")
        End If

        If ListDeath.SelectedItem = "Revenge" Then
            ChangeLine(Form1.saveunder.Text, 390, "gameOpt defaultClasses.allies.[0].class.deathstreak specialty_revenge")
        End If

        If ListDeath.SelectedItem = "Final Stand" Then
            ChangeLine(Form1.saveunder.Text, 390, "gameOpt defaultClasses.allies.[0].class.deathstreak specialty_finalstand")
        End If

        If ListDeath.SelectedItem = "Martyrium" Then
            ChangeLine(Form1.saveunder.Text, 390, "gameOpt defaultClasses.allies.[0].class.deathstreak specialty_grenadepulldeath")
        End If

        If ListDeath.SelectedItem = "Deadman's hand" Then
            ChangeLine(Form1.saveunder.Text, 390, "gameOpt defaultClasses.allies.[0].class.deathstreak specialty_c4death")
        End If

        If ListDeath.SelectedItem = "Hollow Points" Then
            ChangeLine(Form1.saveunder.Text, 390, "gameOpt defaultClasses.allies.[0].class.deathstreak specialty_stopping_power")
        End If
        If HandGun.SelectedItem = "USP .45 Taktik" Then
            ChangeLine(Form1.saveunder.Text, 420, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_usp45")
        End If

        If HandGun.SelectedItem = "P99" Then
            ChangeLine(Form1.saveunder.Text, 420, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_p99")
        End If

        If HandGun.SelectedItem = "MP412" Then
            ChangeLine(Form1.saveunder.Text, 420, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_mp412")
        End If

        If HandGun.SelectedItem = ".44 Magnum" Then
            ChangeLine(Form1.saveunder.Text, 420, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_44magnum")
        End If

        If HandGun.SelectedItem = "Five-Seven" Then
            ChangeLine(Form1.saveunder.Text, 420, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_fnfiveseven")
        End If

        If HandGun.SelectedItem = "Desert Eagle" Then
            ChangeLine(Form1.saveunder.Text, 420, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_deserteagle")
        End If

        ' Launchers writes the same secondary weapon line as HandGun, so a launcher choice
        ' replaces a handgun choice made in the same save.
        If Launchers.SelectedItem = "SMAW" Then
            ChangeLine(Form1.saveunder.Text, 420, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_smaw")
        End If

        If Launchers.SelectedItem = "Javelin" Then
            ' Unlike the handgun values, this value and the launcher values after it carry no iw5_
            ' prefix. Whatever text is in the string is what reaches the file, so nothing is added
            ' to it or derived from it.
            ChangeLine(Form1.saveunder.Text, 420, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon javelin")
        End If

        If Launchers.SelectedItem = "Stinger" Then
            ChangeLine(Form1.saveunder.Text, 420, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon stinger")
        End If

        If Launchers.SelectedItem = "XM25" Then
            ChangeLine(Form1.saveunder.Text, 420, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon xm25")
        End If

        If Launchers.SelectedItem = "M320 GLM" Then
            ChangeLine(Form1.saveunder.Text, 420, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon m320")
        End If

        If Launchers.SelectedItem = "RPG-7" Then
            ChangeLine(Form1.saveunder.Text, 420, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon rpg")
        End If


        If MachinePistols.SelectedItem = "FMG9" Then
            ChangeLine(Form1.saveunder.Text, 420, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_fmg9")
        End If

        If MachinePistols.SelectedItem = "MP9" Then
            ChangeLine(Form1.saveunder.Text, 420, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_mp9")
        End If

        If MachinePistols.SelectedItem = "Skorpion" Then
            ChangeLine(Form1.saveunder.Text, 420, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_skorpion")
        End If

        If MachinePistols.SelectedItem = "G18" Then
            ChangeLine(Form1.saveunder.Text, 420, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_g18")
        End If

        If Assault.SelectedItem = "M4A1" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_m4")
        End If

        If Assault.SelectedItem = "M16A4" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_m16")
        End If

        If Assault.SelectedItem = "SCAR-L" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_scar")
        End If

        If Assault.SelectedItem = "CM901" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_cm901")
        End If

        ' The label "TYP95" maps to iw5_type95. The label and the value are spelled differently,
        ' so a change to either one must keep this pairing intact.
        If Assault.SelectedItem = "TYP95" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_type95")
        End If

        If Assault.SelectedItem = "G36C" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_g36c")
        End If

        If Assault.SelectedItem = "ACR6.8" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_acr")
        End If

        If Assault.SelectedItem = "MK14" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_mk14")
        End If

        If Assault.SelectedItem = "AK-47" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_ak47")
        End If

        If Assault.SelectedItem = "FAD" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_fad")
        End If

        ' A selection in SuBMA replaces any Assault choice written just above.
        If SuBMA.SelectedItem = "MP5" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_mp5")
        End If

        If SuBMA.SelectedItem = "UMP45" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_ump45")
        End If

        If SuBMA.SelectedItem = "PP90M1" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_pp90m1")
        End If

        If SuBMA.SelectedItem = "P90" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_p90")
        End If

        ' The label "PM-9" writes iw5_m9, not a value built from the label text. The mapping
        ' exists only in this block.
        If SuBMA.SelectedItem = "PM-9" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_m9")
        End If

        If SuBMA.SelectedItem = "MP7" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_mp7")
        End If

        If lightMa.SelectedItem = "L86LSW" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_sa80")
        End If

        If lightMa.SelectedItem = "MG36" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_mg36")
        End If

        ' The label "PKPPECHNEG" is matched exactly as written, in capitals and run together, and
        ' it maps to iw5_pecheneg.
        If lightMa.SelectedItem = "PKPPECHNEG" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_pecheneg")
        End If

        If lightMa.SelectedItem = "MK46" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_mk46")
        End If

        If lightMa.SelectedItem = "M60E4" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_m60")
        End If

        ' Sniper labels such as "BARETTKAL.50" and "DRAGUNOW" must equal the list item text
        ' character for character. The value written is the iw5_ name given in the string.
        If Sniper.SelectedItem = "BARETTKAL.50" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_barrett")
        End If

        ' The label "L118A" writes iw5_l96a1. As in the other blocks, the label and the value are
        ' tied together only here.
        If Sniper.SelectedItem = "L118A" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_l96a1")
        End If

        If Sniper.SelectedItem = "DRAGUNOW" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_dragunov")
        End If

        If Sniper.SelectedItem = "AS50" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_as50")
        End If

        If Sniper.SelectedItem = "RSASS" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_rsass")
        End If

        If Sniper.SelectedItem = "MSR" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_msr")
        End If

        If Shoutgun.SelectedItem = "USAS12" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_usas12")
        End If


        If Shoutgun.SelectedItem = "KSG12" Then

            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_ksg")
        End If

        If Shoutgun.SelectedItem = "SPAS-12" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_spas12")
        End If

        If Shoutgun.SelectedItem = "AA-12" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_aa12")
        End If

        If Shoutgun.SelectedItem = "STRIKER" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_striker")
        End If

        ' The label "MODELL1887" maps to iw5_1887. Only this block ties the two together.
        If Shoutgun.SelectedItem = "MODELL1887" Then
            ChangeLine(Form1.saveunder.Text, 414, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_1887")
        End If

        If ListLet.SelectedItem = "Frag" Then
            ChangeLine(Form1.saveunder.Text, 396, "gameOpt defaultClasses.allies.[0].class.perks.[0] frag_grenade_mp")
        End If

        If ListLet.SelectedItem = "Semtex" Then
            ChangeLine(Form1.saveunder.Text, 396, "gameOpt defaultClasses.allies.[0].class.perks.[0] semtex_mp")
        End If

        If ListLet.SelectedItem = "Throwing Knife" Then
            ChangeLine(Form1.saveunder.Text, 396, "gameOpt defaultClasses.allies.[0].class.perks.[0] throwingknife_mp")
        End If

        If ListLet.SelectedItem = "Bouncing Betty" Then
            ChangeLine(Form1.saveunder.Text, 396, "gameOpt defaultClasses.allies.[0].class.perks.[0] bouncingbetty_mp")
        End If

        If ListLet.SelectedItem = "Claymore" Then
            ChangeLine(Form1.saveunder.Text, 396, "gameOpt defaultClasses.allies.[0].class.perks.[0] claymore_mp")
        End If

        If ListLet.SelectedItem = "C4" Then
            ChangeLine(Form1.saveunder.Text, 396, "gameOpt defaultClasses.allies.[0].class.perks.[0] c4_mp")
        End If

        ' The perk slots sit on consecutive lines: perks.[1] on 397, perks.[2] on 398 and
        ' perks.[3] on 399. Each perk list writes only its own line, so the three perk lists never
        ' overwrite one another.
        If ListPerk1.SelectedItem = "Recon" Then
            ChangeLine(Form1.saveunder.Text, 397, "gameOpt defaultClasses.allies.[0].class.perks.[1] specialty_paint")
        End If

        If ListPerk1.SelectedItem = "Slight of Hand" Then
            ' This block runs only if the list item reads "Slight of Hand" exactly. It writes
            ' specialty_fastreload.
            ChangeLine(Form1.saveunder.Text, 397, "gameOpt defaultClasses.allies.[0].class.perks.[1] specialty_fastreload")
        End If


        If ListPerk1.SelectedItem = "Blind Eye" Then
            ChangeLine(Form1.saveunder.Text, 397, "gameOpt defaultClasses.allies.[0].class.perks.[1] specialty_blindeye")
        End If

        If ListPerk1.SelectedItem = "Extreme Conditioning" Then
            ChangeLine(Form1.saveunder.Text, 397, "gameOpt defaultClasses.allies.[0].class.perks.[1] specialty_longersprint")
        End If


        If ListPerk1.SelectedItem = "Scavenger" Then
            ChangeLine(Form1.saveunder.Text, 397, "gameOpt defaultClasses.allies.[0].class.perks.[1] specialty_scavenger")
        End If
        If ListPerk2.SelectedItem = "Quickdraw" Then
            ChangeLine(Form1.saveunder.Text, 398, "gameOpt defaultClasses.allies.[0].class.perks.[2] specialty_quickdraw")
        End If
        If ListPerk2.SelectedItem = "Blast Shield" Then
            ChangeLine(Form1.saveunder.Text, 398, "gameOpt defaultClasses.allies.[0].class.perks.[2] _specialty_blastshield")
        End If

        If ListPerk2.SelectedItem = "Hardline" Then
            ChangeLine(Form1.saveunder.Text, 398, "gameOpt defaultClasses.allies.[0].class.perks.[2] specialty_hardline")
        End If

        If ListPerk2.SelectedItem = "Assassin" Then
            ChangeLine(Form1.saveunder.Text, 398, "gameOpt defaultClasses.allies.[0].class.perks.[2] specialty_coldblooded")
        End If

        If ListPerk2.SelectedItem = "Overkill" Then
            ChangeLine(Form1.saveunder.Text, 398, "gameOpt defaultClasses.allies.[0].class.perks.[2] specialty_twoprimaries")
        End If

        If ListPerk3.SelectedItem = "Marksman" Then
            ChangeLine(Form1.saveunder.Text, 399, "gameOpt defaultClasses.allies.[0].class.perks.[3] specialty_autospot")
        End If

        If ListPerk3.SelectedItem = "Stalker" Then
            ChangeLine(Form1.saveunder.Text, 399, "gameOpt defaultClasses.allies.[0].class.perks.[3] specialty_stalker")
        End If

        If ListPerk3.SelectedItem = "Sitrep" Then
            ChangeLine(Form1.saveunder.Text, 399, "gameOpt defaultClasses.allies.[0].class.perks.[3] specialty_detectexplosive")
        End If

        If ListPerk3.SelectedItem = "Steady Aim" Then
            ChangeLine(Form1.saveunder.Text, 399, "gameOpt defaultClasses.allies.[0].class.perks.[3] specialty_bulletaccuracy")
        End If
        If ListPerk3.SelectedItem = "Dead Silence" Then
            ChangeLine(Form1.saveunder.Text, 399, "gameOpt defaultClasses.allies.[0].class.perks.[3] specialty_quieter")
        End If


        If ListTac.SelectedItem = "Flash Grenade" Then
            ChangeLine(Form1.saveunder.Text, 401, "gameOpt defaultClasses.allies.[0].class.perks.[6] flash_grenade_mp")
        End If

        If ListTac.SelectedItem = "Concussion Grenade" Then
            ChangeLine(Form1.saveunder.Text, 401, "gameOpt defaultClasses.allies.[0].class.perks.[6] concussion_grenade_mp")
        End If

        If ListTac.SelectedItem = "Scrambler" Then
            ChangeLine(Form1.saveunder.Text, 401, "gameOpt defaultClasses.allies.[0].class.perks.[6] specialty_scrambler")
        End If
        If ListTac.SelectedItem = "EMP Grenade" Then
            ChangeLine(Form1.saveunder.Text, 401, "gameOpt defaultClasses.allies.[0].class.perks.[6] emp_grenade_mp")
        End If

        If ListTac.SelectedItem = "Smoke Grenade" Then
            ChangeLine(Form1.saveunder.Text, 401, "gameOpt defaultClasses.allies.[0].class.perks.[6] smoke_grenade_mp")
        End If

        If ListTac.SelectedItem = "Trophy System" Then
            ChangeLine(Form1.saveunder.Text, 401, "gameOpt defaultClasses.allies.[0].class.perks.[6] trophy_mp")
        End If

        If ListTac.SelectedItem = "Tactical Insertion" Then
            ChangeLine(Form1.saveunder.Text, 401, "gameOpt defaultClasses.allies.[0].class.perks.[6] specialty_tacticalinsertion")
        End If
        If ListTac.SelectedItem = "Portable Radar" Then
            ChangeLine(Form1.saveunder.Text, 401, "gameOpt defaultClasses.allies.[0].class.perks.[6] specialty_portable_radar")
        End If
        If PriPerk1.SelectedItem = "Red Dot Sight" Then
            ChangeLine(Form1.saveunder.Text, 409, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] reflex")

        End If
        If PriPerk1.SelectedItem = "HAMR Scope" Then
            ' "HAMR Scope" writes hamrhybrid, while "Hybrid Sight" further down writes hybrid. The
            ' two values are different and must not be swapped.
            ChangeLine(Form1.saveunder.Text, 409, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] hamrhybrid")

        End If
        If PriPerk1.SelectedItem = "Silencer" Then
            ChangeLine(Form1.saveunder.Text, 409, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] silencer")

        End If
        If PriPerk1.SelectedItem = "Grip" Then
            ChangeLine(Form1.saveunder.Text, 409, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] grip")

        End If

        If PriPerk1.SelectedItem = "Grenade Launcher" Then
            ChangeLine(Form1.saveunder.Text, 409, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] m320")

        End If
        If PriPerk1.SelectedItem = "ACOG Scope" Then
            ChangeLine(Form1.saveunder.Text, 409, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] acog")

        End If
        If PriPerk1.SelectedItem = "Heartbeat Sensor" Then
            ' The line is written before the item is removed, so the file gets heartbeat in
            ' attachment.[0] even though PriPerk2 loses that option in the same block.
            ChangeLine(Form1.saveunder.Text, 409, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] heartbeat")
            ' Takes Heartbeat Sensor out of PriPerk2's items once it is chosen for the first slot.
            ' Nothing in this method adds the item back, so it stays gone for later saves on this
            ' form until the first attachment is changed.
            PriPerk2.Items.Remove("Heartbeat Sensor")

        End If

        If PriPerk1.SelectedItem = "Holographic Sight" Then
            ChangeLine(Form1.saveunder.Text, 409, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] eotech")
        End If
        ' The label "Shoutgun" here is an item of PriPerk1 and shares only its spelling with the
        ' Shoutgun list above. It writes shotgun to attachment.[0].
        If PriPerk1.SelectedItem = "Shoutgun" Then
            ChangeLine(Form1.saveunder.Text, 409, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] shotgun")
        End If
        If PriPerk1.SelectedItem = "Hybrid Sight" Then
            ChangeLine(Form1.saveunder.Text, 409, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] hybrid")
        End If
        If PriPerk1.SelectedItem = "Extended Mags" Then
            ChangeLine(Form1.saveunder.Text, 409, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] xmags")
        End If
        If PriPerk1.SelectedItem = "Thermal" Then
            ChangeLine(Form1.saveunder.Text, 409, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] thermal")
        End If
        If PriPerk1.SelectedItem = "Rapid Fire" Then
            ChangeLine(Form1.saveunder.Text, 409, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] rof")
        End If

        ' These blocks run after the removal above on the same click. PriPerk2 is read only after
        ' PriPerk1 has been handled.
        If PriPerk2.SelectedItem = "Red Dot Sight" Then
            ChangeLine(Form1.saveunder.Text, 410, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] reflex")
        End If
        If PriPerk2.SelectedItem = "HAMR Scope" Then
            ChangeLine(Form1.saveunder.Text, 410, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] hamrhybrid")
        End If
        If PriPerk2.SelectedItem = "Silencer" Then
            ChangeLine(Form1.saveunder.Text, 410, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] silencer")
        End If
        If PriPerk2.SelectedItem = "Grip" Then
            ChangeLine(Form1.saveunder.Text, 410, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] grip")
        End If
        If PriPerk2.SelectedItem = "Grenade Launcher" Then
            ChangeLine(Form1.saveunder.Text, 410, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] m320")
        End If
        If PriPerk2.SelectedItem = "ACOG Scope" Then
            ChangeLine(Form1.saveunder.Text, 410, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] acog")

        End If

        ' Once Heartbeat Sensor has been removed from PriPerk2 on an earlier click, it can no
        ' longer be chosen there. This block therefore matches only while that item is still in
        ' PriPerk2's list.
        If PriPerk2.SelectedItem = "Heartbeat Sensor" Then
            ChangeLine(Form1.saveunder.Text, 410, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] heartbeat")
        End If

        If PriPerk2.SelectedItem = "Holographic Sight" Then
            ChangeLine(Form1.saveunder.Text, 410, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] eotech")
        End If
        If PriPerk2.SelectedItem = "Shoutgun" Then
            ChangeLine(Form1.saveunder.Text, 410, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] shotgun")
        End If
        If PriPerk2.SelectedItem = "Hybrid Sight" Then
            ChangeLine(Form1.saveunder.Text, 410, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] hybrid")
        End If
        If PriPerk2.SelectedItem = "Extended Mags" Then
            ChangeLine(Form1.saveunder.Text, 410, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] xmags")
        End If
        If PriPerk2.SelectedItem = "Thermal" Then
            ChangeLine(Form1.saveunder.Text, 410, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] thermal")
        End If
        If PriPerk2.SelectedItem = "Rapid Fire" Then
            ChangeLine(Form1.saveunder.Text, 410, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] rof")
        End If

        If SecPerk.SelectedItem = "Red Dot Sight" Then
            ChangeLine(Form1.saveunder.Text, 415, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0] reflex")
        End If

        If SecPerk.SelectedItem = "Silencer" Then
            ChangeLine(Form1.saveunder.Text, 415, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0] silencer")
        End If
        If SecPerk.SelectedItem = "Holographic Sight" Then
            ChangeLine(Form1.saveunder.Text, 415, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0] eotech")
        End If
        If SecPerk.SelectedItem = "Extended Mags" Then
            ChangeLine(Form1.saveunder.Text, 415, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0] xmags")
        End If

        If SecPerk.SelectedItem = "Akimbo" Then
            ChangeLine(Form1.saveunder.Text, 415, "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0] akimbo")
        End If

        ' The message shows after every check has run, whether or not any list had a selection. It
        ' confirms only that the method finished, not that a line was written.
        MsgBox("Settings Saved")
    End Sub
End Class
