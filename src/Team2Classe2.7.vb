Partial Public Class Team2Classe2
    Inherits Form

    ''' <summary>
    ''' Checks every list in a fixed order. For each list whose selected item matches a known label,
    ''' it asks ChangeLine to put one complete setting on one fixed line of the file named in
    ''' Form1.saveunder. The blocks are separate If statements, not ElseIf, so every list is checked
    ''' on each click. A list holds one selection and its labels here are all different, so each
    ''' list triggers at most one call. With 17 lists that is at most 17 calls per click.
    ''' </summary>
    Private Sub MButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MButton2.Click
        ' SelectedItem is an Object compared with a string, so the text must equal the list item
        ' exactly as stored. Renaming an item in the list without changing this string makes that
        ' choice write nothing. With no selection, no block of that list matches and its line
        ' keeps whatever the file already held.
        If ListDeath.SelectedItem = "Juiced" Then
            ' The path is read from the saveunder text box of the default Form1 instance at the
            ' moment of the click. Changing that box between clicks sends later writes to another
            ' file.
            Dim SS As String = Form1.saveunder.Text
            ' The setting is placed by line number, so the file must keep the layout these numbers
            ' assume. That layout is: 425 deathstreak, 431 to 434 perks.[0] to perks.[3], 436
            ' perks.[6], 444 and 445 the two weaponSetups.[0] attachments, 449 the
            ' weaponSetups.[0] weapon, 450 the weaponSetups.[1] attachment and 455 the
            ' weaponSetups.[1] weapon. If lines are added or removed above them, each setting lands on
            ' a different entry.
            Dim LineToChange As UInt32 = 425
            ' ChangeTo carries the key as well as the value, so the line ends up as this full text
            ' whatever it held before. Only the word after the last space differs between the
            ' blocks of one list. The key part must stay identical across them, or choices in the
            ' same list write different keys.
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.deathstreak specialty_juiced"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListDeath.SelectedItem = "Revenge" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 425
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.deathstreak specialty_revenge"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListDeath.SelectedItem = "Final Stand" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 425
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.deathstreak specialty_finalstand"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        ' The label the player sees and the value written differ here. Anything that looks up this
        ' choice in the file must use the value in ChangeTo, not the list text.
        If ListDeath.SelectedItem = "Martyrium" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 425
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.deathstreak specialty_grenadepulldeath"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        ' The apostrophe in "Deadman's hand" needs no escaping inside a double-quoted string. It
        ' must still match the list item exactly, including the lower-case "hand".
        If ListDeath.SelectedItem = "Deadman's hand" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 425
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.deathstreak specialty_c4death"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListDeath.SelectedItem = "Hollow Points" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 425
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.deathstreak specialty_stopping_power"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If
        If HandGun.SelectedItem = "USP .45 Taktik" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 455
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_usp45"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If HandGun.SelectedItem = "P99" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 455
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_p99"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If HandGun.SelectedItem = "MP412" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 455
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_mp412"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If HandGun.SelectedItem = ".44 Magnum" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 455
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_44magnum"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If HandGun.SelectedItem = "Five-Seven" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 455
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_fnfiveseven"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If HandGun.SelectedItem = "Desert Eagle" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 455
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_deserteagle"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Launchers.SelectedItem = "SMAW" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 455
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_smaw"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        ' The launcher values javelin, stinger, xm25, m320 and rpg carry no iw5_ prefix, while the
        ' other weapon values here do. Each value is written exactly as given, so the text after
        ' the key is the only thing that decides the entry.
        If Launchers.SelectedItem = "Javelin" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 455
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon javelin"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Launchers.SelectedItem = "Stinger" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 455
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon stinger"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Launchers.SelectedItem = "XM25" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 455
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon xm25"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Launchers.SelectedItem = "M320 GLM" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 455
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon m320"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Launchers.SelectedItem = "RPG-7" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 455
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon rpg"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If MachinePistols.SelectedItem = "FMG9" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 455
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_fmg9"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If MachinePistols.SelectedItem = "MP9" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 455
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_mp9"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If MachinePistols.SelectedItem = "Skorpion" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 455
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_skorpion"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If MachinePistols.SelectedItem = "G18" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 455
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_g18"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Assault.SelectedItem = "M4A1" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_m4"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Assault.SelectedItem = "M16A4" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_m16"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Assault.SelectedItem = "SCAR-L" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_scar"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Assault.SelectedItem = "CM901" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_cm901"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Assault.SelectedItem = "TYP95" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_type95"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Assault.SelectedItem = "G36C" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_g36c"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Assault.SelectedItem = "ACR6.8" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_acr"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Assault.SelectedItem = "MK14" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_mk14"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Assault.SelectedItem = "AK-47" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_ak47"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Assault.SelectedItem = "FAD" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_fad"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If SuBMA.SelectedItem = "MP5" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_mp5"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If SuBMA.SelectedItem = "UMP45" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_ump45"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If SuBMA.SelectedItem = "PP90M1" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_pp90m1"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If SuBMA.SelectedItem = "P90" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_p90"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If SuBMA.SelectedItem = "PM-9" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_m9"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If SuBMA.SelectedItem = "MP7" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_mp7"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If lightMa.SelectedItem = "L86LSW" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_sa80"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If lightMa.SelectedItem = "MG36" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_mg36"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If lightMa.SelectedItem = "PKPPECHNEG" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_pecheneg"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If lightMa.SelectedItem = "MK46" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_mk46"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If lightMa.SelectedItem = "M60E4" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_m60"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Sniper.SelectedItem = "BARETTKAL.50" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_barrett"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Sniper.SelectedItem = "L118A" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_l96a1"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Sniper.SelectedItem = "DRAGUNOW" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_dragunov"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Sniper.SelectedItem = "AS50" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_as50"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Sniper.SelectedItem = "RSASS" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_rsass"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Sniper.SelectedItem = "MSR" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_msr"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Shoutgun.SelectedItem = "USAS12" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_usas12"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Shoutgun.SelectedItem = "KSG12" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_ksg"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Shoutgun.SelectedItem = "SPAS-12" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_spas12"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Shoutgun.SelectedItem = "AA-12" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_aa12"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Shoutgun.SelectedItem = "STRIKER" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_striker"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If Shoutgun.SelectedItem = "MODELL1887" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 449
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_1887"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListLet.SelectedItem = "Frag" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 431
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[0] frag_grenade_mp"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListLet.SelectedItem = "Semtex" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 431
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[0] semtex_mp"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListLet.SelectedItem = "Throwing Knife" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 431
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[0] throwingknife_mp"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListLet.SelectedItem = "Bouncing Betty" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 431
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[0] bouncingbetty_mp"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListLet.SelectedItem = "Claymore" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 431
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[0] claymore_mp"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListLet.SelectedItem = "C4" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 431
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[0] c4_mp"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListPerk1.SelectedItem = "Recon" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 432
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[1] specialty_paint"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListPerk1.SelectedItem = "Slight of Hand" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 432
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[1] specialty_fastreload"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListPerk1.SelectedItem = "Blind Eye" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 432
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[1] specialty_blindeye"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListPerk1.SelectedItem = "Extreme Conditioning" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 432
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[1] specialty_longersprint"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListPerk1.SelectedItem = "Scavenger" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 432
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[1] specialty_scavenger"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListPerk2.SelectedItem = "Quickdraw" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 433
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[2] specialty_quickdraw"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListPerk2.SelectedItem = "Blast Shield" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 433
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[2] _specialty_blastshield"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListPerk2.SelectedItem = "Hardline" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 433
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[2] specialty_hardline"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListPerk2.SelectedItem = "Assassin" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 433
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[2] specialty_coldblooded"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListPerk2.SelectedItem = "Overkill" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 433
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[2] specialty_twoprimaries"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListPerk3.SelectedItem = "Marksman" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 434
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[3] specialty_autospot"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListPerk3.SelectedItem = "Stalker" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 434
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[3] specialty_stalker"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListPerk3.SelectedItem = "Sitrep" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 434
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[3] specialty_detectexplosive"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListPerk3.SelectedItem = "Steady Aim" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 434
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[3] specialty_bulletaccuracy"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListPerk3.SelectedItem = "Dead Silence" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 434
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[3] specialty_quieter"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListTac.SelectedItem = "Flash Grenade" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 436
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[6] flash_grenade_mp"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListTac.SelectedItem = "Concussion Grenade" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 436
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[6] concussion_grenade_mp"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListTac.SelectedItem = "Scrambler" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 436
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[6] specialty_scrambler"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListTac.SelectedItem = "EMP Grenade" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 436
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[6] emp_grenade_mp"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListTac.SelectedItem = "Smoke Grenade" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 436
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[6] smoke_grenade_mp"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListTac.SelectedItem = "Trophy System" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 436
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[6] trophy_mp"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListTac.SelectedItem = "Tactical Insertion" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 436
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[6] specialty_tacticalinsertion"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If ListTac.SelectedItem = "Portable Radar" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 436
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.perks.[6] specialty_portable_radar"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk1.SelectedItem = "Red Dot Sight" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 444
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] reflex"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk1.SelectedItem = "HAMR Scope" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 444
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] hamrhybrid"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk1.SelectedItem = "Silencer" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 444
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] silencer"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk1.SelectedItem = "Grip" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 444
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] grip"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk1.SelectedItem = "Grenade Launcher" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 444
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] m320"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk1.SelectedItem = "ACOG Scope" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 444
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] acog"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk1.SelectedItem = "Heartbeat Sensor" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 444
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] heartbeat"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk1.SelectedItem = "Holographic Sight" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 444
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] eotech"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        ' The list label is compared character for character, so the spelling of "Shoutgun" here
        ' must stay in step with the item text in PriPerk1. The value written is a separate string
        ' and does not follow the label.
        If PriPerk1.SelectedItem = "Shoutgun" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 444
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] shotgun"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk1.SelectedItem = "Hybrid Sight" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 444
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] hybrid"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk1.SelectedItem = "Extended Mags" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 444
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] xmags"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk1.SelectedItem = "Thermal" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 444
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] thermal"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk1.SelectedItem = "Rapid Fire" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 444
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] rof"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk2.SelectedItem = "Red Dot Sight" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 445
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] reflex"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk2.SelectedItem = "HAMR Scope" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 445
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] hamrhybrid"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk2.SelectedItem = "Silencer" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 445
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] silencer"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk2.SelectedItem = "Grip" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 445
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] grip"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk2.SelectedItem = "Grenade Launcher" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 445
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] m320"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk2.SelectedItem = "ACOG Scope" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 445
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] acog"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk2.SelectedItem = "Heartbeat Sensor" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 445
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] heartbeat"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk2.SelectedItem = "Holographic Sight" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 445
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] eotech"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk2.SelectedItem = "Shoutgun" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 445
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] shotgun"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk2.SelectedItem = "Hybrid Sight" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 445
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] hybrid"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk2.SelectedItem = "Extended Mags" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 445
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] xmags"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk2.SelectedItem = "Thermal" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 445
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] thermal"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If PriPerk2.SelectedItem = "Rapid Fire" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 445
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] rof"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If SecPerk.SelectedItem = "Red Dot Sight" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 450
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0] reflex"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If SecPerk.SelectedItem = "Silencer" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 450
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0] silencer"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If SecPerk.SelectedItem = "Holographic Sight" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 450
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0] eotech"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If SecPerk.SelectedItem = "Extended Mags" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 450
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0] xmags"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        If SecPerk.SelectedItem = "Akimbo" Then
            Dim SS As String = Form1.saveunder.Text
            Dim LineToChange As UInt32 = 450
            Dim ChangeTo As String = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0] akimbo"
            Call ChangeLine(SS, LineToChange, ChangeTo)
        End If

        ' Shown once after all blocks, whether or not any list matched and so whether or not
        ' ChangeLine was called at all. If a ChangeLine call throws, the exception leaves this
        ' handler before this line and no message appears. Writes already made by earlier blocks
        ' are not undone here.
        MsgBox("Settings Saved")

    End Sub
End Class
