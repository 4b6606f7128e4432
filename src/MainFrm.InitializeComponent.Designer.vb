Imports System.ComponentModel

Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim resources As ComponentResourceManager = New ComponentResourceManager(GetType(MainFrm))
        MenuStrip = New MenuStrip()
        FileToolStripMenuItem = New ToolStripMenuItem()
        NewGameToolStripMenuItem = New ToolStripMenuItem()
        StopGame = New ToolStripMenuItem()
        ToolStripSeparator2 = New ToolStripSeparator()
        SaveGameToolStripMenuItem = New ToolStripMenuItem()
        LoadGameToolStripMenuItem = New ToolStripMenuItem()
        RemoveSavedGameToolStripMenuItem = New ToolStripMenuItem()
        ToolStripSeparator1 = New ToolStripSeparator()
        ExitGameToolStripMenuItem = New ToolStripMenuItem()
        HelpToolStripMenuItem = New ToolStripMenuItem()
        GameRulesToolStripMenuItem = New ToolStripMenuItem()
        AboutFinkelToolStripMenuItem = New ToolStripMenuItem()
        ProfessorFinkelsPatolliGameToolStripMenuItem = New ToolStripMenuItem()
        AboutPatolliToolStripMenuItem = New ToolStripMenuItem()
        txt_info = New TextBox()
        Label3 = New Label()
        lbl_score = New Label()
        crown = New PictureBox()
        pctCurrPlayer = New PictureBox()
        stick4 = New PictureBox()
        btn_cast = New PictureBox()
        stick1 = New PictureBox()
        stick2 = New PictureBox()
        stick3 = New PictureBox()
        Label1 = New Label()
        btn_clear = New Button()
        lst_log = New ListBox()
        btn_new_game = New PictureBox()
        c_r01_g31 = New PictureBox()
        stick5 = New PictureBox()
        red_home6 = New PictureBox()
        red_home5 = New PictureBox()
        red_home4 = New PictureBox()
        red_home3 = New PictureBox()
        red_home2 = New PictureBox()
        red_home1 = New PictureBox()
        green_home1 = New PictureBox()
        green_home2 = New PictureBox()
        green_home3 = New PictureBox()
        green_home4 = New PictureBox()
        green_home5 = New PictureBox()
        green_home6 = New PictureBox()
        red_token07 = New PictureBox()
        red_token06 = New PictureBox()
        green_token01 = New PictureBox()
        green_token04 = New PictureBox()
        green_token02 = New PictureBox()
        green_token03 = New PictureBox()
        green_token06 = New PictureBox()
        green_token07 = New PictureBox()
        green_token08 = New PictureBox()
        red_token08 = New PictureBox()
        pot01 = New PictureBox()
        pot05 = New PictureBox()
        pot04 = New PictureBox()
        pot03 = New PictureBox()
        pot02 = New PictureBox()
        pot10 = New PictureBox()
        pot09 = New PictureBox()
        pot08 = New PictureBox()
        pot06 = New PictureBox()
        pot07 = New PictureBox()
        pot12 = New PictureBox()
        pot11 = New PictureBox()
        pot14 = New PictureBox()
        pot13 = New PictureBox()
        green_token05 = New PictureBox()
        pot15 = New PictureBox()
        pot16 = New PictureBox()
        c_r31_g01 = New PictureBox()
        c_r16_g46 = New PictureBox()
        c_r46_g16 = New PictureBox()
        c_r02_g32 = New PictureBox()
        c_r14_g44 = New PictureBox()
        c_r15_g45 = New PictureBox()
        c_r03_g33 = New PictureBox()
        c_r04_g34 = New PictureBox()
        c_r12_g42 = New PictureBox()
        c_r13_g43 = New PictureBox()
        c_r05_g35 = New PictureBox()
        c_r06_g36 = New PictureBox()
        c_r10_g40 = New PictureBox()
        c_r11_g41 = New PictureBox()
        c_r07_g37 = New PictureBox()
        c_r09_g39 = New PictureBox()
        c_r08_g38 = New PictureBox()
        c_r25_g55 = New PictureBox()
        c_r23_g53 = New PictureBox()
        c_r24_g54 = New PictureBox()
        c_r22_g52 = New PictureBox()
        c_r27_g57 = New PictureBox()
        c_r21_g51 = New PictureBox()
        c_r26_g56 = New PictureBox()
        c_r20_g50 = New PictureBox()
        c_r30_g60 = New PictureBox()
        c_r18_g48 = New PictureBox()
        c_r29_g59 = New PictureBox()
        c_r17_g47 = New PictureBox()
        c_r28_g58 = New PictureBox()
        c_r19_g49 = New PictureBox()
        c_r53_g23 = New PictureBox()
        c_r55_g25 = New PictureBox()
        c_r52_g22 = New PictureBox()
        c_r54_g24 = New PictureBox()
        c_r51_g21 = New PictureBox()
        c_r56_g26 = New PictureBox()
        c_r50_g20 = New PictureBox()
        c_r58_g28 = New PictureBox()
        c_r49_g19 = New PictureBox()
        c_r57_g27 = New PictureBox()
        c_r48_g18 = New PictureBox()
        c_r60_g30 = New PictureBox()
        c_r47_g17 = New PictureBox()
        c_r59_g29 = New PictureBox()
        c_r32_g02 = New PictureBox()
        c_r45_g15 = New PictureBox()
        c_r43_g13 = New PictureBox()
        c_r33_g03 = New PictureBox()
        c_r34_g04 = New PictureBox()
        c_r44_g14 = New PictureBox()
        c_r41_g11 = New PictureBox()
        c_r35_g05 = New PictureBox()
        c_r36_g06 = New PictureBox()
        c_r42_g12 = New PictureBox()
        c_r39_g09 = New PictureBox()
        c_r37_g07 = New PictureBox()
        c_r38_g08 = New PictureBox()
        c_r40_g10 = New PictureBox()
        pb_temp = New PictureBox()
        pb_temp30 = New PictureBox()
        focus_kader = New PictureBox()
        focus_kader2 = New PictureBox()
        speelrichting = New PictureBox()
        c_r00_g61 = New PictureBox()
        c_r61_g00 = New PictureBox()
        red_token03 = New PictureBox()
        red_token02 = New PictureBox()
        red_token04 = New PictureBox()
        red_token01 = New PictureBox()
        red_token05 = New PictureBox()
        red_token10 = New PictureBox()
        red_token09 = New PictureBox()
        green_token10 = New PictureBox()
        green_token09 = New PictureBox()
        pot18 = New PictureBox()
        pot17 = New PictureBox()
        pot20 = New PictureBox()
        pot19 = New PictureBox()
        biter = New PictureBox()
        pot22 = New PictureBox()
        pot21 = New PictureBox()
        pot30 = New PictureBox()
        pot29 = New PictureBox()
        pot28 = New PictureBox()
        pot27 = New PictureBox()
        pot26 = New PictureBox()
        pot25 = New PictureBox()
        pot24 = New PictureBox()
        pot23 = New PictureBox()
        pot36 = New PictureBox()
        pot35 = New PictureBox()
        pot34 = New PictureBox()
        pot33 = New PictureBox()
        pot32 = New PictureBox()
        pot31 = New PictureBox()
        pot40 = New PictureBox()
        pot39 = New PictureBox()
        pot38 = New PictureBox()
        pot37 = New PictureBox()
        red_token13 = New PictureBox()
        red_token16 = New PictureBox()
        red_token14 = New PictureBox()
        red_token15 = New PictureBox()
        red_token12 = New PictureBox()
        red_token11 = New PictureBox()
        red_token18 = New PictureBox()
        red_token19 = New PictureBox()
        red_token20 = New PictureBox()
        red_token17 = New PictureBox()
        green_token13 = New PictureBox()
        green_token16 = New PictureBox()
        green_token14 = New PictureBox()
        green_token15 = New PictureBox()
        green_token12 = New PictureBox()
        green_token11 = New PictureBox()
        green_token18 = New PictureBox()
        green_token19 = New PictureBox()
        green_token20 = New PictureBox()
        green_token17 = New PictureBox()
        move_options = New PictureBox()
        ToolTip = New ToolTip(components)
        focus_rood = New PictureBox()
        pb_stop = New PictureBox()
        MenuStrip.SuspendLayout()
        DirectCast(crown, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pctCurrPlayer, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(stick4, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(btn_cast, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(stick1, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(stick2, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(stick3, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(btn_new_game, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r01_g31, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(stick5, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_home6, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_home5, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_home4, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_home3, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_home2, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_home1, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_home1, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_home2, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_home3, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_home4, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_home5, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_home6, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_token07, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_token06, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_token01, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_token04, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_token02, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_token03, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_token06, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_token07, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_token08, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_token08, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot01, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot05, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot04, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot03, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot02, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot10, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot09, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot08, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot06, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot07, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot12, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot11, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot14, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot13, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_token05, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot15, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot16, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r31_g01, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r16_g46, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r46_g16, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r02_g32, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r14_g44, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r15_g45, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r03_g33, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r04_g34, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r12_g42, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r13_g43, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r05_g35, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r06_g36, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r10_g40, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r11_g41, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r07_g37, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r09_g39, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r08_g38, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r25_g55, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r23_g53, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r24_g54, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r22_g52, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r27_g57, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r21_g51, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r26_g56, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r20_g50, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r30_g60, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r18_g48, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r29_g59, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r17_g47, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r28_g58, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r19_g49, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r53_g23, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r55_g25, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r52_g22, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r54_g24, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r51_g21, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r56_g26, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r50_g20, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r58_g28, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r49_g19, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r57_g27, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r48_g18, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r60_g30, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r47_g17, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r59_g29, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r32_g02, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r45_g15, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r43_g13, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r33_g03, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r34_g04, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r44_g14, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r41_g11, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r35_g05, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r36_g06, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r42_g12, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r39_g09, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r37_g07, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r38_g08, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r40_g10, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pb_temp, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pb_temp30, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(focus_kader, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(focus_kader2, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(speelrichting, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r00_g61, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(c_r61_g00, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_token03, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_token02, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_token04, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_token01, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_token05, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_token10, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_token09, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_token10, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_token09, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot18, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot17, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot20, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot19, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(biter, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot22, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot21, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot30, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot29, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot28, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot27, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot26, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot25, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot24, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot23, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot36, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot35, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot34, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot33, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot32, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot31, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot40, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot39, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot38, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pot37, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_token13, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_token16, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_token14, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_token15, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_token12, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_token11, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_token18, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_token19, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_token20, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(red_token17, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_token13, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_token16, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_token14, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_token15, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_token12, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_token11, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_token18, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_token19, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_token20, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(green_token17, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(move_options, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(focus_rood, ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pb_stop, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' MenuStrip
        ' 
        MenuStrip.ImageScalingSize = New Size(24, 24)
        MenuStrip.Items.AddRange(New ToolStripItem() {FileToolStripMenuItem, HelpToolStripMenuItem})
        MenuStrip.Location = New Point(0, 0)
        MenuStrip.Name = "MenuStrip"
        MenuStrip.Size = New Size(1000, 24)
        MenuStrip.TabIndex = 96
        MenuStrip.Text = "MenuStrip1"
        ' 
        ' FileToolStripMenuItem
        ' 
        FileToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {NewGameToolStripMenuItem, StopGame, ToolStripSeparator2, SaveGameToolStripMenuItem, LoadGameToolStripMenuItem, RemoveSavedGameToolStripMenuItem, ToolStripSeparator1, ExitGameToolStripMenuItem})
        FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        FileToolStripMenuItem.Size = New Size(37, 20)
        FileToolStripMenuItem.Text = "File"
        ' 
        ' NewGameToolStripMenuItem
        ' 
        NewGameToolStripMenuItem.Name = "NewGameToolStripMenuItem"
        NewGameToolStripMenuItem.Size = New Size(197, 22)
        NewGameToolStripMenuItem.Text = "New Game ..."
        ' 
        ' StopGame
        ' 
        StopGame.Enabled = False
        StopGame.Name = "StopGame"
        StopGame.Size = New Size(197, 22)
        StopGame.Text = "Stop Currrent Game"
        ' 
        ' ToolStripSeparator2
        ' 
        ToolStripSeparator2.Name = "ToolStripSeparator2"
        ToolStripSeparator2.Size = New Size(194, 6)
        ' 
        ' SaveGameToolStripMenuItem
        ' 
        SaveGameToolStripMenuItem.Name = "SaveGameToolStripMenuItem"
        SaveGameToolStripMenuItem.Size = New Size(197, 22)
        SaveGameToolStripMenuItem.Text = "Save Current Game ..."
        ' 
        ' LoadGameToolStripMenuItem
        ' 
        LoadGameToolStripMenuItem.Name = "LoadGameToolStripMenuItem"
        LoadGameToolStripMenuItem.Size = New Size(197, 22)
        LoadGameToolStripMenuItem.Text = "Load Previous Game ..."
        ' 
        ' RemoveSavedGameToolStripMenuItem
        ' 
        RemoveSavedGameToolStripMenuItem.Name = "RemoveSavedGameToolStripMenuItem"
        RemoveSavedGameToolStripMenuItem.Size = New Size(197, 22)
        RemoveSavedGameToolStripMenuItem.Text = "Remove Saved Game ..."
        ' 
        ' ToolStripSeparator1
        ' 
        ToolStripSeparator1.Name = "ToolStripSeparator1"
        ToolStripSeparator1.Size = New Size(194, 6)
        ' 
        ' ExitGameToolStripMenuItem
        ' 
        ExitGameToolStripMenuItem.Name = "ExitGameToolStripMenuItem"
        ExitGameToolStripMenuItem.Size = New Size(197, 22)
        ExitGameToolStripMenuItem.Text = "Exit Game"
        ' 
        ' HelpToolStripMenuItem
        ' 
        HelpToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {GameRulesToolStripMenuItem, AboutFinkelToolStripMenuItem, ProfessorFinkelsPatolliGameToolStripMenuItem, AboutPatolliToolStripMenuItem})
        HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        HelpToolStripMenuItem.Size = New Size(44, 20)
        HelpToolStripMenuItem.Text = "Help"
        ' 
        ' GameRulesToolStripMenuItem
        ' 
        GameRulesToolStripMenuItem.Name = "GameRulesToolStripMenuItem"
        GameRulesToolStripMenuItem.Size = New Size(279, 22)
        GameRulesToolStripMenuItem.Text = "Game Rules ..."
        ' 
        ' AboutFinkelToolStripMenuItem
        ' 
        AboutFinkelToolStripMenuItem.Name = "AboutFinkelToolStripMenuItem"
        AboutFinkelToolStripMenuItem.Size = New Size(279, 22)
        AboutFinkelToolStripMenuItem.Text = "About Professor Irving Finkel ..."
        ' 
        ' ProfessorFinkelsPatolliGameToolStripMenuItem
        ' 
        ProfessorFinkelsPatolliGameToolStripMenuItem.Name = "ProfessorFinkelsPatolliGameToolStripMenuItem"
        ProfessorFinkelsPatolliGameToolStripMenuItem.Size = New Size(279, 22)
        ProfessorFinkelsPatolliGameToolStripMenuItem.Text = "Professor Finkel's Patolli Game (PDF) ..."
        ' 
        ' AboutPatolliToolStripMenuItem
        ' 
        AboutPatolliToolStripMenuItem.Name = "AboutPatolliToolStripMenuItem"
        AboutPatolliToolStripMenuItem.Size = New Size(279, 22)
        AboutPatolliToolStripMenuItem.Text = "About Patolli ..."
        ' 
        ' txt_info
        ' 
        txt_info.BackColor = Color.FromArgb(CByte(255), CByte(235), CByte(200))
        txt_info.BorderStyle = BorderStyle.None
        txt_info.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txt_info.Location = New Point(683, 456)
        txt_info.Multiline = True
        txt_info.Name = "txt_info"
        txt_info.ReadOnly = True
        txt_info.Size = New Size(292, 65)
        txt_info.TabIndex = 629
        txt_info.TabStop = False
        txt_info.Text = "Game idle"
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.BackColor = Color.FromArgb(CByte(255), CByte(235), CByte(200))
        Label3.Location = New Point(895, 654)
        Label3.Name = "Label3"
        Label3.Size = New Size(69, 13)
        Label3.TabIndex = 646
        Label3.Text = "Sticks Value:"
        ' 
        ' lbl_score
        ' 
        lbl_score.AutoSize = True
        lbl_score.BackColor = Color.FromArgb(CByte(255), CByte(235), CByte(200))
        lbl_score.Font = New Font("Microsoft Sans Serif", 20F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        lbl_score.ForeColor = Color.FromArgb(CByte(221), CByte(133), CByte(35))
        lbl_score.Location = New Point(913, 672)
        lbl_score.Name = "lbl_score"
        lbl_score.Size = New Size(0, 31)
        lbl_score.TabIndex = 645
        ' 
        ' crown
        ' 
        crown.BackColor = Color.Transparent
        crown.Image = CType(resources.GetObject("crown.Image"), Image)
        crown.Location = New Point(898, 554)
        crown.Name = "crown"
        crown.Size = New Size(55, 32)
        crown.TabIndex = 644
        crown.TabStop = False
        crown.Visible = False
        ' 
        ' pctCurrPlayer
        ' 
        pctCurrPlayer.BackColor = Color.Transparent
        pctCurrPlayer.Image = CType(resources.GetObject("pctCurrPlayer.Image"), Image)
        pctCurrPlayer.InitialImage = CType(resources.GetObject("pctCurrPlayer.InitialImage"), Image)
        pctCurrPlayer.Location = New Point(895, 586)
        pctCurrPlayer.Name = "pctCurrPlayer"
        pctCurrPlayer.Size = New Size(65, 65)
        pctCurrPlayer.TabIndex = 643
        pctCurrPlayer.TabStop = False
        ' 
        ' stick4
        ' 
        stick4.BackColor = Color.Transparent
        stick4.Image = CType(resources.GetObject("stick4.Image"), Image)
        stick4.Location = New Point(700, 617)
        stick4.Name = "stick4"
        stick4.Size = New Size(170, 22)
        stick4.SizeMode = PictureBoxSizeMode.AutoSize
        stick4.TabIndex = 642
        stick4.TabStop = False
        ' 
        ' btn_cast
        ' 
        btn_cast.Enabled = False
        btn_cast.Image = CType(resources.GetObject("btn_cast.Image"), Image)
        btn_cast.Location = New Point(717, 677)
        btn_cast.Name = "btn_cast"
        btn_cast.Size = New Size(135, 26)
        btn_cast.SizeMode = PictureBoxSizeMode.AutoSize
        btn_cast.TabIndex = 641
        btn_cast.TabStop = False
        ' 
        ' stick1
        ' 
        stick1.BackColor = Color.Transparent
        stick1.Image = CType(resources.GetObject("stick1.Image"), Image)
        stick1.Location = New Point(700, 533)
        stick1.Name = "stick1"
        stick1.Size = New Size(170, 22)
        stick1.SizeMode = PictureBoxSizeMode.AutoSize
        stick1.TabIndex = 640
        stick1.TabStop = False
        ' 
        ' stick2
        ' 
        stick2.BackColor = Color.Transparent
        stick2.Image = CType(resources.GetObject("stick2.Image"), Image)
        stick2.Location = New Point(700, 561)
        stick2.Name = "stick2"
        stick2.Size = New Size(170, 22)
        stick2.SizeMode = PictureBoxSizeMode.AutoSize
        stick2.TabIndex = 639
        stick2.TabStop = False
        ' 
        ' stick3
        ' 
        stick3.BackColor = Color.Transparent
        stick3.Image = CType(resources.GetObject("stick3.Image"), Image)
        stick3.Location = New Point(700, 589)
        stick3.Name = "stick3"
        stick3.Size = New Size(170, 22)
        stick3.SizeMode = PictureBoxSizeMode.AutoSize
        stick3.TabIndex = 638
        stick3.TabStop = False
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.BackColor = Color.Transparent
        Label1.Location = New Point(685, 232)
        Label1.Name = "Label1"
        Label1.Size = New Size(153, 13)
        Label1.TabIndex = 733
        Label1.Text = "Game Info, most recent on top:"
        ' 
        ' btn_clear
        ' 
        btn_clear.Location = New Point(951, 236)
        btn_clear.Name = "btn_clear"
        btn_clear.Size = New Size(24, 9)
        btn_clear.TabIndex = 732
        btn_clear.UseVisualStyleBackColor = True
        ' 
        ' lst_log
        ' 
        lst_log.BackColor = Color.FromArgb(CByte(255), CByte(235), CByte(200))
        lst_log.FormattingEnabled = True
        lst_log.HorizontalScrollbar = True
        lst_log.Items.AddRange(New Object() {"Press 'New Game' to start a new Game"})
        lst_log.Location = New Point(683, 251)
        lst_log.Name = "lst_log"
        lst_log.Size = New Size(292, 199)
        lst_log.TabIndex = 731
        ' 
        ' btn_new_game
        ' 
        btn_new_game.Image = CType(resources.GetObject("btn_new_game.Image"), Image)
        btn_new_game.Location = New Point(763, 45)
        btn_new_game.Name = "btn_new_game"
        btn_new_game.Size = New Size(107, 26)
        btn_new_game.SizeMode = PictureBoxSizeMode.AutoSize
        btn_new_game.TabIndex = 734
        btn_new_game.TabStop = False
        ' 
        ' c_r01_g31
        ' 
        c_r01_g31.BackColor = Color.Transparent
        c_r01_g31.Location = New Point(290, 375)
        c_r01_g31.Name = "c_r01_g31"
        c_r01_g31.Size = New Size(35, 35)
        c_r01_g31.TabIndex = 735
        c_r01_g31.TabStop = False
        ' 
        ' stick5
        ' 
        stick5.BackColor = Color.Transparent
        stick5.Image = CType(resources.GetObject("stick5.Image"), Image)
        stick5.Location = New Point(700, 645)
        stick5.Name = "stick5"
        stick5.Size = New Size(170, 22)
        stick5.SizeMode = PictureBoxSizeMode.AutoSize
        stick5.TabIndex = 736
        stick5.TabStop = False
        ' 
        ' red_home6
        ' 
        red_home6.BackColor = Color.Transparent
        red_home6.Image = CType(resources.GetObject("red_home6.Image"), Image)
        red_home6.Location = New Point(43, 476)
        red_home6.Name = "red_home6"
        red_home6.Size = New Size(35, 35)
        red_home6.TabIndex = 737
        red_home6.TabStop = False
        ' 
        ' red_home5
        ' 
        red_home5.BackColor = Color.Transparent
        red_home5.Image = CType(resources.GetObject("red_home5.Image"), Image)
        red_home5.Location = New Point(43, 435)
        red_home5.Name = "red_home5"
        red_home5.Size = New Size(35, 35)
        red_home5.TabIndex = 738
        red_home5.TabStop = False
        ' 
        ' red_home4
        ' 
        red_home4.BackColor = Color.Transparent
        red_home4.Image = CType(resources.GetObject("red_home4.Image"), Image)
        red_home4.Location = New Point(43, 394)
        red_home4.Name = "red_home4"
        red_home4.Size = New Size(35, 35)
        red_home4.TabIndex = 739
        red_home4.TabStop = False
        ' 
        ' red_home3
        ' 
        red_home3.BackColor = Color.Transparent
        red_home3.Image = CType(resources.GetObject("red_home3.Image"), Image)
        red_home3.Location = New Point(43, 353)
        red_home3.Name = "red_home3"
        red_home3.Size = New Size(35, 35)
        red_home3.TabIndex = 740
        red_home3.TabStop = False
        ' 
        ' red_home2
        ' 
        red_home2.BackColor = Color.Transparent
        red_home2.Image = CType(resources.GetObject("red_home2.Image"), Image)
        red_home2.Location = New Point(43, 312)
        red_home2.Name = "red_home2"
        red_home2.Size = New Size(35, 35)
        red_home2.TabIndex = 741
        red_home2.TabStop = False
        ' 
        ' red_home1
        ' 
        red_home1.BackColor = Color.Transparent
        red_home1.Image = CType(resources.GetObject("red_home1.Image"), Image)
        red_home1.Location = New Point(43, 271)
        red_home1.Name = "red_home1"
        red_home1.Size = New Size(35, 35)
        red_home1.TabIndex = 742
        red_home1.TabStop = False
        ' 
        ' green_home1
        ' 
        green_home1.BackColor = Color.Transparent
        green_home1.Image = CType(resources.GetObject("green_home1.Image"), Image)
        green_home1.Location = New Point(602, 277)
        green_home1.Name = "green_home1"
        green_home1.Size = New Size(35, 35)
        green_home1.TabIndex = 748
        green_home1.TabStop = False
        ' 
        ' green_home2
        ' 
        green_home2.BackColor = Color.Transparent
        green_home2.Image = CType(resources.GetObject("green_home2.Image"), Image)
        green_home2.Location = New Point(602, 318)
        green_home2.Name = "green_home2"
        green_home2.Size = New Size(35, 35)
        green_home2.TabIndex = 747
        green_home2.TabStop = False
        ' 
        ' green_home3
        ' 
        green_home3.BackColor = Color.Transparent
        green_home3.Image = CType(resources.GetObject("green_home3.Image"), Image)
        green_home3.Location = New Point(602, 359)
        green_home3.Name = "green_home3"
        green_home3.Size = New Size(35, 35)
        green_home3.TabIndex = 746
        green_home3.TabStop = False
        ' 
        ' green_home4
        ' 
        green_home4.BackColor = Color.Transparent
        green_home4.Image = CType(resources.GetObject("green_home4.Image"), Image)
        green_home4.Location = New Point(602, 400)
        green_home4.Name = "green_home4"
        green_home4.Size = New Size(35, 35)
        green_home4.TabIndex = 745
        green_home4.TabStop = False
        ' 
        ' green_home5
        ' 
        green_home5.BackColor = Color.Transparent
        green_home5.Image = CType(resources.GetObject("green_home5.Image"), Image)
        green_home5.Location = New Point(602, 441)
        green_home5.Name = "green_home5"
        green_home5.Size = New Size(35, 35)
        green_home5.TabIndex = 744
        green_home5.TabStop = False
        ' 
        ' green_home6
        ' 
        green_home6.BackColor = Color.Transparent
        green_home6.Image = CType(resources.GetObject("green_home6.Image"), Image)
        green_home6.Location = New Point(602, 482)
        green_home6.Name = "green_home6"
        green_home6.Size = New Size(35, 35)
        green_home6.TabIndex = 743
        green_home6.TabStop = False
        ' 
        ' red_token07
        ' 
        red_token07.BackColor = Color.Transparent
        red_token07.Image = CType(resources.GetObject("red_token07.Image"), Image)
        red_token07.Location = New Point(83, 429)
        red_token07.Name = "red_token07"
        red_token07.Size = New Size(30, 30)
        red_token07.TabIndex = 753
        red_token07.TabStop = False
        red_token07.Tag = "Owned"
        ' 
        ' red_token06
        ' 
        red_token06.BackColor = Color.Transparent
        red_token06.Image = CType(resources.GetObject("red_token06.Image"), Image)
        red_token06.Location = New Point(83, 399)
        red_token06.Name = "red_token06"
        red_token06.Size = New Size(30, 30)
        red_token06.TabIndex = 754
        red_token06.TabStop = False
        red_token06.Tag = "Owned"
        ' 
        ' green_token01
        ' 
        green_token01.BackColor = Color.Transparent
        green_token01.Image = CType(resources.GetObject("green_token01.Image"), Image)
        green_token01.Location = New Point(566, 245)
        green_token01.Name = "green_token01"
        green_token01.Size = New Size(30, 30)
        green_token01.TabIndex = 758
        green_token01.TabStop = False
        green_token01.Tag = "Owned"
        ' 
        ' green_token04
        ' 
        green_token04.BackColor = Color.Transparent
        green_token04.Image = CType(resources.GetObject("green_token04.Image"), Image)
        green_token04.Location = New Point(566, 335)
        green_token04.Name = "green_token04"
        green_token04.Size = New Size(30, 30)
        green_token04.TabIndex = 757
        green_token04.TabStop = False
        green_token04.Tag = "Owned"
        ' 
        ' green_token02
        ' 
        green_token02.BackColor = Color.Transparent
        green_token02.Image = CType(resources.GetObject("green_token02.Image"), Image)
        green_token02.Location = New Point(566, 275)
        green_token02.Name = "green_token02"
        green_token02.Size = New Size(30, 30)
        green_token02.TabIndex = 756
        green_token02.TabStop = False
        green_token02.Tag = "Owned"
        ' 
        ' green_token03
        ' 
        green_token03.BackColor = Color.Transparent
        green_token03.Image = CType(resources.GetObject("green_token03.Image"), Image)
        green_token03.Location = New Point(566, 305)
        green_token03.Name = "green_token03"
        green_token03.Size = New Size(30, 30)
        green_token03.TabIndex = 755
        green_token03.TabStop = False
        green_token03.Tag = "Owned"
        ' 
        ' green_token06
        ' 
        green_token06.BackColor = Color.Transparent
        green_token06.Image = CType(resources.GetObject("green_token06.Image"), Image)
        green_token06.Location = New Point(566, 395)
        green_token06.Name = "green_token06"
        green_token06.Size = New Size(30, 30)
        green_token06.TabIndex = 760
        green_token06.TabStop = False
        green_token06.Tag = "Owned"
        ' 
        ' green_token07
        ' 
        green_token07.BackColor = Color.Transparent
        green_token07.Image = CType(resources.GetObject("green_token07.Image"), Image)
        green_token07.Location = New Point(566, 425)
        green_token07.Name = "green_token07"
        green_token07.Size = New Size(30, 30)
        green_token07.TabIndex = 759
        green_token07.TabStop = False
        green_token07.Tag = "Owned"
        ' 
        ' green_token08
        ' 
        green_token08.BackColor = Color.Transparent
        green_token08.Image = CType(resources.GetObject("green_token08.Image"), Image)
        green_token08.Location = New Point(566, 455)
        green_token08.Name = "green_token08"
        green_token08.Size = New Size(30, 30)
        green_token08.TabIndex = 761
        green_token08.TabStop = False
        green_token08.Tag = "Owned"
        ' 
        ' red_token08
        ' 
        red_token08.BackColor = Color.Transparent
        red_token08.Image = CType(resources.GetObject("red_token08.Image"), Image)
        red_token08.Location = New Point(83, 459)
        red_token08.Name = "red_token08"
        red_token08.Size = New Size(30, 30)
        red_token08.TabIndex = 762
        red_token08.TabStop = False
        red_token08.Tag = "Owned"
        ' 
        ' pot01
        ' 
        pot01.BackColor = Color.Transparent
        pot01.Location = New Point(152, 92)
        pot01.Name = "pot01"
        pot01.Size = New Size(30, 30)
        pot01.TabIndex = 763
        pot01.TabStop = False
        ' 
        ' pot05
        ' 
        pot05.BackColor = Color.Transparent
        pot05.Location = New Point(272, 92)
        pot05.Name = "pot05"
        pot05.Size = New Size(30, 30)
        pot05.TabIndex = 764
        pot05.TabStop = False
        ' 
        ' pot04
        ' 
        pot04.BackColor = Color.Transparent
        pot04.Location = New Point(242, 92)
        pot04.Name = "pot04"
        pot04.Size = New Size(30, 30)
        pot04.TabIndex = 765
        pot04.TabStop = False
        ' 
        ' pot03
        ' 
        pot03.BackColor = Color.Transparent
        pot03.Location = New Point(212, 92)
        pot03.Name = "pot03"
        pot03.Size = New Size(30, 30)
        pot03.TabIndex = 766
        pot03.TabStop = False
        ' 
        ' pot02
        ' 
        pot02.BackColor = Color.Transparent
        pot02.Location = New Point(182, 92)
        pot02.Name = "pot02"
        pot02.Size = New Size(30, 30)
        pot02.TabIndex = 767
        pot02.TabStop = False
        ' 
        ' pot10
        ' 
        pot10.BackColor = Color.Transparent
        pot10.Location = New Point(422, 92)
        pot10.Name = "pot10"
        pot10.Size = New Size(30, 30)
        pot10.TabIndex = 768
        pot10.TabStop = False
        ' 
        ' pot09
        ' 
        pot09.BackColor = Color.Transparent
        pot09.Location = New Point(392, 92)
        pot09.Name = "pot09"
        pot09.Size = New Size(30, 30)
        pot09.TabIndex = 769
        pot09.TabStop = False
        ' 
        ' pot08
        ' 
        pot08.BackColor = Color.Transparent
        pot08.Location = New Point(362, 92)
        pot08.Name = "pot08"
        pot08.Size = New Size(30, 30)
        pot08.TabIndex = 770
        pot08.TabStop = False
        ' 
        ' pot06
        ' 
        pot06.BackColor = Color.Transparent
        pot06.Location = New Point(302, 92)
        pot06.Name = "pot06"
        pot06.Size = New Size(30, 30)
        pot06.TabIndex = 771
        pot06.TabStop = False
        ' 
        ' pot07
        ' 
        pot07.BackColor = Color.Transparent
        pot07.Location = New Point(332, 92)
        pot07.Name = "pot07"
        pot07.Size = New Size(30, 30)
        pot07.TabIndex = 772
        pot07.TabStop = False
        ' 
        ' pot12
        ' 
        pot12.BackColor = Color.Transparent
        pot12.Location = New Point(482, 92)
        pot12.Name = "pot12"
        pot12.Size = New Size(30, 30)
        pot12.TabIndex = 773
        pot12.TabStop = False
        ' 
        ' pot11
        ' 
        pot11.BackColor = Color.Transparent
        pot11.Location = New Point(452, 92)
        pot11.Name = "pot11"
        pot11.Size = New Size(30, 30)
        pot11.TabIndex = 774
        pot11.TabStop = False
        ' 
        ' pot14
        ' 
        pot14.BackColor = Color.Transparent
        pot14.Location = New Point(212, 122)
        pot14.Name = "pot14"
        pot14.Size = New Size(30, 30)
        pot14.TabIndex = 775
        pot14.TabStop = False
        ' 
        ' pot13
        ' 
        pot13.BackColor = Color.Transparent
        pot13.Location = New Point(182, 122)
        pot13.Name = "pot13"
        pot13.Size = New Size(30, 30)
        pot13.TabIndex = 776
        pot13.TabStop = False
        ' 
        ' green_token05
        ' 
        green_token05.BackColor = Color.Transparent
        green_token05.Image = CType(resources.GetObject("green_token05.Image"), Image)
        green_token05.Location = New Point(566, 365)
        green_token05.Name = "green_token05"
        green_token05.Size = New Size(30, 30)
        green_token05.TabIndex = 777
        green_token05.TabStop = False
        green_token05.Tag = "Owned"
        ' 
        ' pot15
        ' 
        pot15.BackColor = Color.Transparent
        pot15.Location = New Point(242, 122)
        pot15.Name = "pot15"
        pot15.Size = New Size(30, 30)
        pot15.TabIndex = 779
        pot15.TabStop = False
        ' 
        ' pot16
        ' 
        pot16.BackColor = Color.Transparent
        pot16.Location = New Point(272, 122)
        pot16.Name = "pot16"
        pot16.Size = New Size(30, 30)
        pot16.TabIndex = 780
        pot16.TabStop = False
        ' 
        ' c_r31_g01
        ' 
        c_r31_g01.BackColor = Color.Transparent
        c_r31_g01.Location = New Point(356, 374)
        c_r31_g01.Name = "c_r31_g01"
        c_r31_g01.Size = New Size(35, 35)
        c_r31_g01.TabIndex = 781
        c_r31_g01.TabStop = False
        ' 
        ' c_r16_g46
        ' 
        c_r16_g46.BackColor = Color.Transparent
        c_r16_g46.Location = New Point(323, 343)
        c_r16_g46.Name = "c_r16_g46"
        c_r16_g46.Size = New Size(35, 35)
        c_r16_g46.TabIndex = 782
        c_r16_g46.TabStop = False
        ' 
        ' c_r46_g16
        ' 
        c_r46_g16.BackColor = Color.Transparent
        c_r46_g16.Location = New Point(323, 408)
        c_r46_g16.Name = "c_r46_g16"
        c_r46_g16.Size = New Size(35, 35)
        c_r46_g16.TabIndex = 783
        c_r46_g16.TabStop = False
        ' 
        ' c_r02_g32
        ' 
        c_r02_g32.BackColor = Color.Transparent
        c_r02_g32.Location = New Point(256, 343)
        c_r02_g32.Name = "c_r02_g32"
        c_r02_g32.Size = New Size(35, 35)
        c_r02_g32.TabIndex = 787
        c_r02_g32.TabStop = False
        ' 
        ' c_r14_g44
        ' 
        c_r14_g44.BackColor = Color.Transparent
        c_r14_g44.Location = New Point(256, 278)
        c_r14_g44.Name = "c_r14_g44"
        c_r14_g44.Size = New Size(35, 35)
        c_r14_g44.TabIndex = 786
        c_r14_g44.TabStop = False
        ' 
        ' c_r15_g45
        ' 
        c_r15_g45.BackColor = Color.Transparent
        c_r15_g45.Location = New Point(289, 309)
        c_r15_g45.Name = "c_r15_g45"
        c_r15_g45.Size = New Size(35, 35)
        c_r15_g45.TabIndex = 785
        c_r15_g45.TabStop = False
        ' 
        ' c_r03_g33
        ' 
        c_r03_g33.BackColor = Color.Transparent
        c_r03_g33.Location = New Point(223, 310)
        c_r03_g33.Name = "c_r03_g33"
        c_r03_g33.Size = New Size(35, 35)
        c_r03_g33.TabIndex = 784
        c_r03_g33.TabStop = False
        ' 
        ' c_r04_g34
        ' 
        c_r04_g34.BackColor = Color.Transparent
        c_r04_g34.Location = New Point(191, 279)
        c_r04_g34.Name = "c_r04_g34"
        c_r04_g34.Size = New Size(35, 35)
        c_r04_g34.TabIndex = 791
        c_r04_g34.TabStop = False
        ' 
        ' c_r12_g42
        ' 
        c_r12_g42.BackColor = Color.Transparent
        c_r12_g42.Location = New Point(191, 214)
        c_r12_g42.Name = "c_r12_g42"
        c_r12_g42.Size = New Size(35, 35)
        c_r12_g42.TabIndex = 790
        c_r12_g42.TabStop = False
        ' 
        ' c_r13_g43
        ' 
        c_r13_g43.BackColor = Color.Transparent
        c_r13_g43.Location = New Point(224, 245)
        c_r13_g43.Name = "c_r13_g43"
        c_r13_g43.Size = New Size(35, 35)
        c_r13_g43.TabIndex = 789
        c_r13_g43.TabStop = False
        ' 
        ' c_r05_g35
        ' 
        c_r05_g35.BackColor = Color.Transparent
        c_r05_g35.Location = New Point(158, 246)
        c_r05_g35.Name = "c_r05_g35"
        c_r05_g35.Size = New Size(35, 35)
        c_r05_g35.TabIndex = 788
        c_r05_g35.TabStop = False
        ' 
        ' c_r06_g36
        ' 
        c_r06_g36.BackColor = Color.Transparent
        c_r06_g36.Location = New Point(125, 212)
        c_r06_g36.Name = "c_r06_g36"
        c_r06_g36.Size = New Size(39, 35)
        c_r06_g36.TabIndex = 795
        c_r06_g36.TabStop = False
        ' 
        ' c_r10_g40
        ' 
        c_r10_g40.BackColor = Color.Transparent
        c_r10_g40.Location = New Point(125, 147)
        c_r10_g40.Name = "c_r10_g40"
        c_r10_g40.Size = New Size(39, 35)
        c_r10_g40.TabIndex = 794
        c_r10_g40.TabStop = False
        ' 
        ' c_r11_g41
        ' 
        c_r11_g41.BackColor = Color.Transparent
        c_r11_g41.Location = New Point(158, 178)
        c_r11_g41.Name = "c_r11_g41"
        c_r11_g41.Size = New Size(39, 35)
        c_r11_g41.TabIndex = 793
        c_r11_g41.TabStop = False
        ' 
        ' c_r07_g37
        ' 
        c_r07_g37.BackColor = Color.Transparent
        c_r07_g37.Location = New Point(92, 179)
        c_r07_g37.Name = "c_r07_g37"
        c_r07_g37.Size = New Size(39, 35)
        c_r07_g37.TabIndex = 792
        c_r07_g37.TabStop = False
        ' 
        ' c_r09_g39
        ' 
        c_r09_g39.BackColor = Color.Transparent
        c_r09_g39.Location = New Point(92, 114)
        c_r09_g39.Name = "c_r09_g39"
        c_r09_g39.Size = New Size(39, 35)
        c_r09_g39.TabIndex = 797
        c_r09_g39.TabStop = False
        ' 
        ' c_r08_g38
        ' 
        c_r08_g38.BackColor = Color.Transparent
        c_r08_g38.Location = New Point(59, 146)
        c_r08_g38.Name = "c_r08_g38"
        c_r08_g38.Size = New Size(39, 35)
        c_r08_g38.TabIndex = 796
        c_r08_g38.TabStop = False
        ' 
        ' c_r25_g55
        ' 
        c_r25_g55.BackColor = Color.Transparent
        c_r25_g55.Location = New Point(550, 176)
        c_r25_g55.Name = "c_r25_g55"
        c_r25_g55.Size = New Size(35, 35)
        c_r25_g55.TabIndex = 801
        c_r25_g55.TabStop = False
        ' 
        ' c_r23_g53
        ' 
        c_r23_g53.BackColor = Color.Transparent
        c_r23_g53.Location = New Point(550, 111)
        c_r23_g53.Name = "c_r23_g53"
        c_r23_g53.Size = New Size(35, 35)
        c_r23_g53.TabIndex = 800
        c_r23_g53.TabStop = False
        ' 
        ' c_r24_g54
        ' 
        c_r24_g54.BackColor = Color.Transparent
        c_r24_g54.Location = New Point(583, 142)
        c_r24_g54.Name = "c_r24_g54"
        c_r24_g54.Size = New Size(35, 35)
        c_r24_g54.TabIndex = 799
        c_r24_g54.TabStop = False
        ' 
        ' c_r22_g52
        ' 
        c_r22_g52.BackColor = Color.Transparent
        c_r22_g52.Location = New Point(517, 143)
        c_r22_g52.Name = "c_r22_g52"
        c_r22_g52.Size = New Size(35, 35)
        c_r22_g52.TabIndex = 798
        c_r22_g52.TabStop = False
        ' 
        ' c_r27_g57
        ' 
        c_r27_g57.BackColor = Color.Transparent
        c_r27_g57.Location = New Point(485, 242)
        c_r27_g57.Name = "c_r27_g57"
        c_r27_g57.Size = New Size(35, 35)
        c_r27_g57.TabIndex = 805
        c_r27_g57.TabStop = False
        ' 
        ' c_r21_g51
        ' 
        c_r21_g51.BackColor = Color.Transparent
        c_r21_g51.Location = New Point(485, 177)
        c_r21_g51.Name = "c_r21_g51"
        c_r21_g51.Size = New Size(35, 35)
        c_r21_g51.TabIndex = 804
        c_r21_g51.TabStop = False
        ' 
        ' c_r26_g56
        ' 
        c_r26_g56.BackColor = Color.Transparent
        c_r26_g56.Location = New Point(518, 208)
        c_r26_g56.Name = "c_r26_g56"
        c_r26_g56.Size = New Size(35, 35)
        c_r26_g56.TabIndex = 803
        c_r26_g56.TabStop = False
        ' 
        ' c_r20_g50
        ' 
        c_r20_g50.BackColor = Color.Transparent
        c_r20_g50.Location = New Point(452, 209)
        c_r20_g50.Name = "c_r20_g50"
        c_r20_g50.Size = New Size(35, 35)
        c_r20_g50.TabIndex = 802
        c_r20_g50.TabStop = False
        ' 
        ' c_r30_g60
        ' 
        c_r30_g60.BackColor = Color.Transparent
        c_r30_g60.Location = New Point(387, 342)
        c_r30_g60.Name = "c_r30_g60"
        c_r30_g60.Size = New Size(35, 35)
        c_r30_g60.TabIndex = 811
        c_r30_g60.TabStop = False
        ' 
        ' c_r18_g48
        ' 
        c_r18_g48.BackColor = Color.Transparent
        c_r18_g48.Location = New Point(387, 277)
        c_r18_g48.Name = "c_r18_g48"
        c_r18_g48.Size = New Size(35, 35)
        c_r18_g48.TabIndex = 810
        c_r18_g48.TabStop = False
        ' 
        ' c_r29_g59
        ' 
        c_r29_g59.BackColor = Color.Transparent
        c_r29_g59.Location = New Point(420, 308)
        c_r29_g59.Name = "c_r29_g59"
        c_r29_g59.Size = New Size(35, 35)
        c_r29_g59.TabIndex = 809
        c_r29_g59.TabStop = False
        ' 
        ' c_r17_g47
        ' 
        c_r17_g47.BackColor = Color.Transparent
        c_r17_g47.Location = New Point(354, 309)
        c_r17_g47.Name = "c_r17_g47"
        c_r17_g47.Size = New Size(35, 35)
        c_r17_g47.TabIndex = 808
        c_r17_g47.TabStop = False
        ' 
        ' c_r28_g58
        ' 
        c_r28_g58.BackColor = Color.Transparent
        c_r28_g58.Location = New Point(452, 276)
        c_r28_g58.Name = "c_r28_g58"
        c_r28_g58.Size = New Size(35, 35)
        c_r28_g58.TabIndex = 807
        c_r28_g58.TabStop = False
        ' 
        ' c_r19_g49
        ' 
        c_r19_g49.BackColor = Color.Transparent
        c_r19_g49.Location = New Point(419, 243)
        c_r19_g49.Name = "c_r19_g49"
        c_r19_g49.Size = New Size(35, 35)
        c_r19_g49.TabIndex = 806
        c_r19_g49.TabStop = False
        ' 
        ' c_r53_g23
        ' 
        c_r53_g23.BackColor = Color.Transparent
        c_r53_g23.Location = New Point(93, 641)
        c_r53_g23.Name = "c_r53_g23"
        c_r53_g23.Size = New Size(35, 35)
        c_r53_g23.TabIndex = 825
        c_r53_g23.TabStop = False
        ' 
        ' c_r55_g25
        ' 
        c_r55_g25.BackColor = Color.Transparent
        c_r55_g25.Location = New Point(93, 576)
        c_r55_g25.Name = "c_r55_g25"
        c_r55_g25.Size = New Size(35, 35)
        c_r55_g25.TabIndex = 824
        c_r55_g25.TabStop = False
        ' 
        ' c_r52_g22
        ' 
        c_r52_g22.BackColor = Color.Transparent
        c_r52_g22.Location = New Point(126, 607)
        c_r52_g22.Name = "c_r52_g22"
        c_r52_g22.Size = New Size(35, 35)
        c_r52_g22.TabIndex = 823
        c_r52_g22.TabStop = False
        ' 
        ' c_r54_g24
        ' 
        c_r54_g24.BackColor = Color.Transparent
        c_r54_g24.Location = New Point(60, 608)
        c_r54_g24.Name = "c_r54_g24"
        c_r54_g24.Size = New Size(35, 35)
        c_r54_g24.TabIndex = 822
        c_r54_g24.TabStop = False
        ' 
        ' c_r51_g21
        ' 
        c_r51_g21.BackColor = Color.Transparent
        c_r51_g21.Location = New Point(158, 575)
        c_r51_g21.Name = "c_r51_g21"
        c_r51_g21.Size = New Size(35, 35)
        c_r51_g21.TabIndex = 821
        c_r51_g21.TabStop = False
        ' 
        ' c_r56_g26
        ' 
        c_r56_g26.BackColor = Color.Transparent
        c_r56_g26.Location = New Point(125, 542)
        c_r56_g26.Name = "c_r56_g26"
        c_r56_g26.Size = New Size(35, 35)
        c_r56_g26.TabIndex = 820
        c_r56_g26.TabStop = False
        ' 
        ' c_r50_g20
        ' 
        c_r50_g20.BackColor = Color.Transparent
        c_r50_g20.Location = New Point(191, 541)
        c_r50_g20.Name = "c_r50_g20"
        c_r50_g20.Size = New Size(35, 35)
        c_r50_g20.TabIndex = 819
        c_r50_g20.TabStop = False
        ' 
        ' c_r58_g28
        ' 
        c_r58_g28.BackColor = Color.Transparent
        c_r58_g28.Location = New Point(191, 476)
        c_r58_g28.Name = "c_r58_g28"
        c_r58_g28.Size = New Size(35, 35)
        c_r58_g28.TabIndex = 818
        c_r58_g28.TabStop = False
        ' 
        ' c_r49_g19
        ' 
        c_r49_g19.BackColor = Color.Transparent
        c_r49_g19.Location = New Point(224, 507)
        c_r49_g19.Name = "c_r49_g19"
        c_r49_g19.Size = New Size(35, 35)
        c_r49_g19.TabIndex = 817
        c_r49_g19.TabStop = False
        ' 
        ' c_r57_g27
        ' 
        c_r57_g27.BackColor = Color.Transparent
        c_r57_g27.Location = New Point(158, 508)
        c_r57_g27.Name = "c_r57_g27"
        c_r57_g27.Size = New Size(35, 35)
        c_r57_g27.TabIndex = 816
        c_r57_g27.TabStop = False
        ' 
        ' c_r48_g18
        ' 
        c_r48_g18.BackColor = Color.Transparent
        c_r48_g18.Location = New Point(256, 475)
        c_r48_g18.Name = "c_r48_g18"
        c_r48_g18.Size = New Size(35, 35)
        c_r48_g18.TabIndex = 815
        c_r48_g18.TabStop = False
        ' 
        ' c_r60_g30
        ' 
        c_r60_g30.BackColor = Color.Transparent
        c_r60_g30.Location = New Point(256, 410)
        c_r60_g30.Name = "c_r60_g30"
        c_r60_g30.Size = New Size(35, 35)
        c_r60_g30.TabIndex = 814
        c_r60_g30.TabStop = False
        ' 
        ' c_r47_g17
        ' 
        c_r47_g17.BackColor = Color.Transparent
        c_r47_g17.Location = New Point(289, 441)
        c_r47_g17.Name = "c_r47_g17"
        c_r47_g17.Size = New Size(35, 35)
        c_r47_g17.TabIndex = 813
        c_r47_g17.TabStop = False
        ' 
        ' c_r59_g29
        ' 
        c_r59_g29.BackColor = Color.Transparent
        c_r59_g29.Location = New Point(223, 442)
        c_r59_g29.Name = "c_r59_g29"
        c_r59_g29.Size = New Size(35, 35)
        c_r59_g29.TabIndex = 812
        c_r59_g29.TabStop = False
        ' 
        ' c_r32_g02
        ' 
        c_r32_g02.BackColor = Color.Transparent
        c_r32_g02.Location = New Point(390, 409)
        c_r32_g02.Name = "c_r32_g02"
        c_r32_g02.Size = New Size(39, 35)
        c_r32_g02.TabIndex = 839
        c_r32_g02.TabStop = False
        ' 
        ' c_r45_g15
        ' 
        c_r45_g15.BackColor = Color.Transparent
        c_r45_g15.Location = New Point(357, 441)
        c_r45_g15.Name = "c_r45_g15"
        c_r45_g15.Size = New Size(39, 35)
        c_r45_g15.TabIndex = 838
        c_r45_g15.TabStop = False
        ' 
        ' c_r43_g13
        ' 
        c_r43_g13.BackColor = Color.Transparent
        c_r43_g13.Location = New Point(423, 507)
        c_r43_g13.Name = "c_r43_g13"
        c_r43_g13.Size = New Size(39, 35)
        c_r43_g13.TabIndex = 837
        c_r43_g13.TabStop = False
        ' 
        ' c_r33_g03
        ' 
        c_r33_g03.BackColor = Color.Transparent
        c_r33_g03.Location = New Point(423, 442)
        c_r33_g03.Name = "c_r33_g03"
        c_r33_g03.Size = New Size(39, 35)
        c_r33_g03.TabIndex = 836
        c_r33_g03.TabStop = False
        ' 
        ' c_r34_g04
        ' 
        c_r34_g04.BackColor = Color.Transparent
        c_r34_g04.Location = New Point(456, 473)
        c_r34_g04.Name = "c_r34_g04"
        c_r34_g04.Size = New Size(39, 35)
        c_r34_g04.TabIndex = 835
        c_r34_g04.TabStop = False
        ' 
        ' c_r44_g14
        ' 
        c_r44_g14.BackColor = Color.Transparent
        c_r44_g14.Location = New Point(390, 474)
        c_r44_g14.Name = "c_r44_g14"
        c_r44_g14.Size = New Size(39, 35)
        c_r44_g14.TabIndex = 834
        c_r44_g14.TabStop = False
        ' 
        ' c_r41_g11
        ' 
        c_r41_g11.BackColor = Color.Transparent
        c_r41_g11.Location = New Point(489, 574)
        c_r41_g11.Name = "c_r41_g11"
        c_r41_g11.Size = New Size(35, 35)
        c_r41_g11.TabIndex = 833
        c_r41_g11.TabStop = False
        ' 
        ' c_r35_g05
        ' 
        c_r35_g05.BackColor = Color.Transparent
        c_r35_g05.Location = New Point(489, 509)
        c_r35_g05.Name = "c_r35_g05"
        c_r35_g05.Size = New Size(35, 35)
        c_r35_g05.TabIndex = 832
        c_r35_g05.TabStop = False
        ' 
        ' c_r36_g06
        ' 
        c_r36_g06.BackColor = Color.Transparent
        c_r36_g06.Location = New Point(522, 540)
        c_r36_g06.Name = "c_r36_g06"
        c_r36_g06.Size = New Size(35, 35)
        c_r36_g06.TabIndex = 831
        c_r36_g06.TabStop = False
        ' 
        ' c_r42_g12
        ' 
        c_r42_g12.BackColor = Color.Transparent
        c_r42_g12.Location = New Point(456, 541)
        c_r42_g12.Name = "c_r42_g12"
        c_r42_g12.Size = New Size(35, 35)
        c_r42_g12.TabIndex = 830
        c_r42_g12.TabStop = False
        ' 
        ' c_r39_g09
        ' 
        c_r39_g09.BackColor = Color.Transparent
        c_r39_g09.Location = New Point(554, 638)
        c_r39_g09.Name = "c_r39_g09"
        c_r39_g09.Size = New Size(35, 35)
        c_r39_g09.TabIndex = 829
        c_r39_g09.TabStop = False
        ' 
        ' c_r37_g07
        ' 
        c_r37_g07.BackColor = Color.Transparent
        c_r37_g07.Location = New Point(554, 573)
        c_r37_g07.Name = "c_r37_g07"
        c_r37_g07.Size = New Size(35, 35)
        c_r37_g07.TabIndex = 828
        c_r37_g07.TabStop = False
        ' 
        ' c_r38_g08
        ' 
        c_r38_g08.BackColor = Color.Transparent
        c_r38_g08.Location = New Point(587, 604)
        c_r38_g08.Name = "c_r38_g08"
        c_r38_g08.Size = New Size(35, 35)
        c_r38_g08.TabIndex = 827
        c_r38_g08.TabStop = False
        ' 
        ' c_r40_g10
        ' 
        c_r40_g10.BackColor = Color.Transparent
        c_r40_g10.Location = New Point(521, 605)
        c_r40_g10.Name = "c_r40_g10"
        c_r40_g10.Size = New Size(35, 35)
        c_r40_g10.TabIndex = 826
        c_r40_g10.TabStop = False
        ' 
        ' pb_temp
        ' 
        pb_temp.BackColor = Color.Transparent
        pb_temp.Location = New Point(96, 27)
        pb_temp.Name = "pb_temp"
        pb_temp.Size = New Size(35, 35)
        pb_temp.TabIndex = 840
        pb_temp.TabStop = False
        ' 
        ' pb_temp30
        ' 
        pb_temp30.BackColor = Color.Transparent
        pb_temp30.Location = New Point(683, 27)
        pb_temp30.Name = "pb_temp30"
        pb_temp30.Size = New Size(30, 30)
        pb_temp30.TabIndex = 841
        pb_temp30.TabStop = False
        pb_temp30.Tag = "Owned"
        ' 
        ' focus_kader
        ' 
        focus_kader.BackColor = Color.Transparent
        focus_kader.Image = CType(resources.GetObject("focus_kader.Image"), Image)
        focus_kader.Location = New Point(138, 27)
        focus_kader.Name = "focus_kader"
        focus_kader.Size = New Size(35, 35)
        focus_kader.TabIndex = 843
        focus_kader.TabStop = False
        focus_kader.Visible = False
        ' 
        ' focus_kader2
        ' 
        focus_kader2.BackColor = Color.Transparent
        focus_kader2.Image = CType(resources.GetObject("focus_kader2.Image"), Image)
        focus_kader2.Location = New Point(179, 27)
        focus_kader2.Name = "focus_kader2"
        focus_kader2.Size = New Size(35, 35)
        focus_kader2.TabIndex = 844
        focus_kader2.TabStop = False
        focus_kader2.Visible = False
        ' 
        ' speelrichting
        ' 
        speelrichting.BackColor = Color.Transparent
        speelrichting.Location = New Point(302, 519)
        speelrichting.Name = "speelrichting"
        speelrichting.Size = New Size(83, 111)
        speelrichting.TabIndex = 846
        speelrichting.TabStop = False
        ' 
        ' c_r00_g61
        ' 
        c_r00_g61.BackColor = Color.Transparent
        c_r00_g61.Location = New Point(420, 374)
        c_r00_g61.Name = "c_r00_g61"
        c_r00_g61.Size = New Size(35, 35)
        c_r00_g61.TabIndex = 847
        c_r00_g61.TabStop = False
        ' 
        ' c_r61_g00
        ' 
        c_r61_g00.BackColor = Color.Transparent
        c_r61_g00.Location = New Point(224, 377)
        c_r61_g00.Name = "c_r61_g00"
        c_r61_g00.Size = New Size(35, 35)
        c_r61_g00.TabIndex = 848
        c_r61_g00.TabStop = False
        ' 
        ' red_token03
        ' 
        red_token03.BackColor = Color.Transparent
        red_token03.Image = CType(resources.GetObject("red_token03.Image"), Image)
        red_token03.Location = New Point(83, 309)
        red_token03.Name = "red_token03"
        red_token03.Size = New Size(30, 30)
        red_token03.TabIndex = 749
        red_token03.TabStop = False
        red_token03.Tag = "Owned"
        ' 
        ' red_token02
        ' 
        red_token02.BackColor = Color.Transparent
        red_token02.Image = CType(resources.GetObject("red_token02.Image"), Image)
        red_token02.Location = New Point(83, 279)
        red_token02.Name = "red_token02"
        red_token02.Size = New Size(30, 30)
        red_token02.TabIndex = 750
        red_token02.TabStop = False
        red_token02.Tag = "Owned"
        ' 
        ' red_token04
        ' 
        red_token04.BackColor = Color.Transparent
        red_token04.Image = CType(resources.GetObject("red_token04.Image"), Image)
        red_token04.Location = New Point(83, 339)
        red_token04.Name = "red_token04"
        red_token04.Size = New Size(30, 30)
        red_token04.TabIndex = 751
        red_token04.TabStop = False
        red_token04.Tag = "Owned"
        ' 
        ' red_token01
        ' 
        red_token01.BackColor = Color.Transparent
        red_token01.Image = CType(resources.GetObject("red_token01.Image"), Image)
        red_token01.Location = New Point(83, 249)
        red_token01.Name = "red_token01"
        red_token01.Size = New Size(30, 30)
        red_token01.TabIndex = 752
        red_token01.TabStop = False
        red_token01.Tag = "Owned"
        ' 
        ' red_token05
        ' 
        red_token05.BackColor = Color.Transparent
        red_token05.Image = CType(resources.GetObject("red_token05.Image"), Image)
        red_token05.Location = New Point(83, 369)
        red_token05.Name = "red_token05"
        red_token05.Size = New Size(30, 30)
        red_token05.TabIndex = 778
        red_token05.TabStop = False
        red_token05.Tag = "Owned"
        ' 
        ' red_token10
        ' 
        red_token10.BackColor = Color.Transparent
        red_token10.Image = CType(resources.GetObject("red_token10.Image"), Image)
        red_token10.Location = New Point(83, 519)
        red_token10.Name = "red_token10"
        red_token10.Size = New Size(30, 30)
        red_token10.TabIndex = 849
        red_token10.TabStop = False
        red_token10.Tag = "Owned"
        ' 
        ' red_token09
        ' 
        red_token09.BackColor = Color.Transparent
        red_token09.Image = CType(resources.GetObject("red_token09.Image"), Image)
        red_token09.Location = New Point(83, 489)
        red_token09.Name = "red_token09"
        red_token09.Size = New Size(30, 30)
        red_token09.TabIndex = 850
        red_token09.TabStop = False
        red_token09.Tag = "Owned"
        ' 
        ' green_token10
        ' 
        green_token10.BackColor = Color.Transparent
        green_token10.Image = CType(resources.GetObject("green_token10.Image"), Image)
        green_token10.Location = New Point(566, 515)
        green_token10.Name = "green_token10"
        green_token10.Size = New Size(30, 30)
        green_token10.TabIndex = 852
        green_token10.TabStop = False
        green_token10.Tag = "Owned"
        ' 
        ' green_token09
        ' 
        green_token09.BackColor = Color.Transparent
        green_token09.Image = CType(resources.GetObject("green_token09.Image"), Image)
        green_token09.Location = New Point(566, 485)
        green_token09.Name = "green_token09"
        green_token09.Size = New Size(30, 30)
        green_token09.TabIndex = 851
        green_token09.TabStop = False
        green_token09.Tag = "Owned"
        ' 
        ' pot18
        ' 
        pot18.BackColor = Color.Transparent
        pot18.Location = New Point(332, 122)
        pot18.Name = "pot18"
        pot18.Size = New Size(30, 30)
        pot18.TabIndex = 854
        pot18.TabStop = False
        ' 
        ' pot17
        ' 
        pot17.BackColor = Color.Transparent
        pot17.Location = New Point(302, 122)
        pot17.Name = "pot17"
        pot17.Size = New Size(30, 30)
        pot17.TabIndex = 853
        pot17.TabStop = False
        ' 
        ' pot20
        ' 
        pot20.BackColor = Color.Transparent
        pot20.Location = New Point(392, 122)
        pot20.Name = "pot20"
        pot20.Size = New Size(30, 30)
        pot20.TabIndex = 856
        pot20.TabStop = False
        ' 
        ' pot19
        ' 
        pot19.BackColor = Color.Transparent
        pot19.Location = New Point(362, 122)
        pot19.Name = "pot19"
        pot19.Size = New Size(30, 30)
        pot19.TabIndex = 855
        pot19.TabStop = False
        ' 
        ' biter
        ' 
        biter.BackColor = Color.Transparent
        biter.Image = CType(resources.GetObject("biter.Image"), Image)
        biter.Location = New Point(224, 27)
        biter.Name = "biter"
        biter.Size = New Size(35, 35)
        biter.TabIndex = 858
        biter.TabStop = False
        biter.Visible = False
        ' 
        ' pot22
        ' 
        pot22.BackColor = Color.Transparent
        pot22.Location = New Point(452, 122)
        pot22.Name = "pot22"
        pot22.Size = New Size(30, 30)
        pot22.TabIndex = 860
        pot22.TabStop = False
        ' 
        ' pot21
        ' 
        pot21.BackColor = Color.Transparent
        pot21.Location = New Point(422, 122)
        pot21.Name = "pot21"
        pot21.Size = New Size(30, 30)
        pot21.TabIndex = 859
        pot21.TabStop = False
        ' 
        ' pot30
        ' 
        pot30.BackColor = Color.Transparent
        pot30.Location = New Point(422, 152)
        pot30.Name = "pot30"
        pot30.Size = New Size(30, 30)
        pot30.TabIndex = 868
        pot30.TabStop = False
        ' 
        ' pot29
        ' 
        pot29.BackColor = Color.Transparent
        pot29.Location = New Point(392, 152)
        pot29.Name = "pot29"
        pot29.Size = New Size(30, 30)
        pot29.TabIndex = 867
        pot29.TabStop = False
        ' 
        ' pot28
        ' 
        pot28.BackColor = Color.Transparent
        pot28.Location = New Point(362, 152)
        pot28.Name = "pot28"
        pot28.Size = New Size(30, 30)
        pot28.TabIndex = 866
        pot28.TabStop = False
        ' 
        ' pot27
        ' 
        pot27.BackColor = Color.Transparent
        pot27.Location = New Point(332, 152)
        pot27.Name = "pot27"
        pot27.Size = New Size(30, 30)
        pot27.TabIndex = 865
        pot27.TabStop = False
        ' 
        ' pot26
        ' 
        pot26.BackColor = Color.Transparent
        pot26.Location = New Point(302, 152)
        pot26.Name = "pot26"
        pot26.Size = New Size(30, 30)
        pot26.TabIndex = 864
        pot26.TabStop = False
        ' 
        ' pot25
        ' 
        pot25.BackColor = Color.Transparent
        pot25.Location = New Point(272, 152)
        pot25.Name = "pot25"
        pot25.Size = New Size(30, 30)
        pot25.TabIndex = 863
        pot25.TabStop = False
        ' 
        ' pot24
        ' 
        pot24.BackColor = Color.Transparent
        pot24.Location = New Point(242, 152)
        pot24.Name = "pot24"
        pot24.Size = New Size(30, 30)
        pot24.TabIndex = 862
        pot24.TabStop = False
        ' 
        ' pot23
        ' 
        pot23.BackColor = Color.Transparent
        pot23.Location = New Point(212, 152)
        pot23.Name = "pot23"
        pot23.Size = New Size(30, 30)
        pot23.TabIndex = 861
        pot23.TabStop = False
        ' 
        ' pot36
        ' 
        pot36.BackColor = Color.Transparent
        pot36.Location = New Point(392, 182)
        pot36.Name = "pot36"
        pot36.Size = New Size(30, 30)
        pot36.TabIndex = 874
        pot36.TabStop = False
        ' 
        ' pot35
        ' 
        pot35.BackColor = Color.Transparent
        pot35.Location = New Point(362, 182)
        pot35.Name = "pot35"
        pot35.Size = New Size(30, 30)
        pot35.TabIndex = 873
        pot35.TabStop = False
        ' 
        ' pot34
        ' 
        pot34.BackColor = Color.Transparent
        pot34.Location = New Point(332, 182)
        pot34.Name = "pot34"
        pot34.Size = New Size(30, 30)
        pot34.TabIndex = 872
        pot34.TabStop = False
        ' 
        ' pot33
        ' 
        pot33.BackColor = Color.Transparent
        pot33.Location = New Point(302, 182)
        pot33.Name = "pot33"
        pot33.Size = New Size(30, 30)
        pot33.TabIndex = 871
        pot33.TabStop = False
        ' 
        ' pot32
        ' 
        pot32.BackColor = Color.Transparent
        pot32.Location = New Point(272, 182)
        pot32.Name = "pot32"
        pot32.Size = New Size(30, 30)
        pot32.TabIndex = 870
        pot32.TabStop = False
        ' 
        ' pot31
        ' 
        pot31.BackColor = Color.Transparent
        pot31.Location = New Point(242, 182)
        pot31.Name = "pot31"
        pot31.Size = New Size(30, 30)
        pot31.TabIndex = 869
        pot31.TabStop = False
        ' 
        ' pot40
        ' 
        pot40.BackColor = Color.Transparent
        pot40.Location = New Point(362, 212)
        pot40.Name = "pot40"
        pot40.Size = New Size(30, 30)
        pot40.TabIndex = 878
        pot40.TabStop = False
        ' 
        ' pot39
        ' 
        pot39.BackColor = Color.Transparent
        pot39.Location = New Point(332, 212)
        pot39.Name = "pot39"
        pot39.Size = New Size(30, 30)
        pot39.TabIndex = 877
        pot39.TabStop = False
        ' 
        ' pot38
        ' 
        pot38.BackColor = Color.Transparent
        pot38.Location = New Point(302, 212)
        pot38.Name = "pot38"
        pot38.Size = New Size(30, 30)
        pot38.TabIndex = 876
        pot38.TabStop = False
        ' 
        ' pot37
        ' 
        pot37.BackColor = Color.Transparent
        pot37.Location = New Point(272, 212)
        pot37.Name = "pot37"
        pot37.Size = New Size(30, 30)
        pot37.TabIndex = 875
        pot37.TabStop = False
        ' 
        ' red_token13
        ' 
        red_token13.BackColor = Color.Transparent
        red_token13.Image = CType(resources.GetObject("red_token13.Image"), Image)
        red_token13.Location = New Point(113, 369)
        red_token13.Name = "red_token13"
        red_token13.Size = New Size(30, 30)
        red_token13.TabIndex = 884
        red_token13.TabStop = False
        red_token13.Tag = "Owned"
        ' 
        ' red_token16
        ' 
        red_token16.BackColor = Color.Transparent
        red_token16.Image = CType(resources.GetObject("red_token16.Image"), Image)
        red_token16.Location = New Point(113, 459)
        red_token16.Name = "red_token16"
        red_token16.Size = New Size(30, 30)
        red_token16.TabIndex = 883
        red_token16.TabStop = False
        red_token16.Tag = "Owned"
        ' 
        ' red_token14
        ' 
        red_token14.BackColor = Color.Transparent
        red_token14.Image = CType(resources.GetObject("red_token14.Image"), Image)
        red_token14.Location = New Point(113, 399)
        red_token14.Name = "red_token14"
        red_token14.Size = New Size(30, 30)
        red_token14.TabIndex = 882
        red_token14.TabStop = False
        red_token14.Tag = "Owned"
        ' 
        ' red_token15
        ' 
        red_token15.BackColor = Color.Transparent
        red_token15.Image = CType(resources.GetObject("red_token15.Image"), Image)
        red_token15.Location = New Point(113, 429)
        red_token15.Name = "red_token15"
        red_token15.Size = New Size(30, 30)
        red_token15.TabIndex = 881
        red_token15.TabStop = False
        red_token15.Tag = "Owned"
        ' 
        ' red_token12
        ' 
        red_token12.BackColor = Color.Transparent
        red_token12.Image = CType(resources.GetObject("red_token12.Image"), Image)
        red_token12.Location = New Point(113, 339)
        red_token12.Name = "red_token12"
        red_token12.Size = New Size(30, 30)
        red_token12.TabIndex = 880
        red_token12.TabStop = False
        red_token12.Tag = "Owned"
        ' 
        ' red_token11
        ' 
        red_token11.BackColor = Color.Transparent
        red_token11.Image = CType(resources.GetObject("red_token11.Image"), Image)
        red_token11.Location = New Point(113, 309)
        red_token11.Name = "red_token11"
        red_token11.Size = New Size(30, 30)
        red_token11.TabIndex = 879
        red_token11.TabStop = False
        red_token11.Tag = "Owned"
        ' 
        ' red_token18
        ' 
        red_token18.BackColor = Color.Transparent
        red_token18.Image = CType(resources.GetObject("red_token18.Image"), Image)
        red_token18.Location = New Point(143, 369)
        red_token18.Name = "red_token18"
        red_token18.Size = New Size(30, 30)
        red_token18.TabIndex = 888
        red_token18.TabStop = False
        red_token18.Tag = "Owned"
        ' 
        ' red_token19
        ' 
        red_token19.BackColor = Color.Transparent
        red_token19.Image = CType(resources.GetObject("red_token19.Image"), Image)
        red_token19.Location = New Point(143, 399)
        red_token19.Name = "red_token19"
        red_token19.Size = New Size(30, 30)
        red_token19.TabIndex = 887
        red_token19.TabStop = False
        red_token19.Tag = "Owned"
        ' 
        ' red_token20
        ' 
        red_token20.BackColor = Color.Transparent
        red_token20.Image = CType(resources.GetObject("red_token20.Image"), Image)
        red_token20.Location = New Point(143, 429)
        red_token20.Name = "red_token20"
        red_token20.Size = New Size(30, 30)
        red_token20.TabIndex = 886
        red_token20.TabStop = False
        red_token20.Tag = "Owned"
        ' 
        ' red_token17
        ' 
        red_token17.BackColor = Color.Transparent
        red_token17.Image = CType(resources.GetObject("red_token17.Image"), Image)
        red_token17.Location = New Point(143, 339)
        red_token17.Name = "red_token17"
        red_token17.Size = New Size(30, 30)
        red_token17.TabIndex = 885
        red_token17.TabStop = False
        red_token17.Tag = "Owned"
        ' 
        ' green_token13
        ' 
        green_token13.BackColor = Color.Transparent
        green_token13.Image = CType(resources.GetObject("green_token13.Image"), Image)
        green_token13.Location = New Point(536, 365)
        green_token13.Name = "green_token13"
        green_token13.Size = New Size(30, 30)
        green_token13.TabIndex = 894
        green_token13.TabStop = False
        green_token13.Tag = "Owned"
        ' 
        ' green_token16
        ' 
        green_token16.BackColor = Color.Transparent
        green_token16.Image = CType(resources.GetObject("green_token16.Image"), Image)
        green_token16.Location = New Point(536, 455)
        green_token16.Name = "green_token16"
        green_token16.Size = New Size(30, 30)
        green_token16.TabIndex = 893
        green_token16.TabStop = False
        green_token16.Tag = "Owned"
        ' 
        ' green_token14
        ' 
        green_token14.BackColor = Color.Transparent
        green_token14.Image = CType(resources.GetObject("green_token14.Image"), Image)
        green_token14.Location = New Point(536, 395)
        green_token14.Name = "green_token14"
        green_token14.Size = New Size(30, 30)
        green_token14.TabIndex = 892
        green_token14.TabStop = False
        green_token14.Tag = "Owned"
        ' 
        ' green_token15
        ' 
        green_token15.BackColor = Color.Transparent
        green_token15.Image = CType(resources.GetObject("green_token15.Image"), Image)
        green_token15.Location = New Point(536, 425)
        green_token15.Name = "green_token15"
        green_token15.Size = New Size(30, 30)
        green_token15.TabIndex = 891
        green_token15.TabStop = False
        green_token15.Tag = "Owned"
        ' 
        ' green_token12
        ' 
        green_token12.BackColor = Color.Transparent
        green_token12.Image = CType(resources.GetObject("green_token12.Image"), Image)
        green_token12.Location = New Point(536, 335)
        green_token12.Name = "green_token12"
        green_token12.Size = New Size(30, 30)
        green_token12.TabIndex = 890
        green_token12.TabStop = False
        green_token12.Tag = "Owned"
        ' 
        ' green_token11
        ' 
        green_token11.BackColor = Color.Transparent
        green_token11.Image = CType(resources.GetObject("green_token11.Image"), Image)
        green_token11.Location = New Point(536, 305)
        green_token11.Name = "green_token11"
        green_token11.Size = New Size(30, 30)
        green_token11.TabIndex = 889
        green_token11.TabStop = False
        green_token11.Tag = "Owned"
        ' 
        ' green_token18
        ' 
        green_token18.BackColor = Color.Transparent
        green_token18.Image = CType(resources.GetObject("green_token18.Image"), Image)
        green_token18.Location = New Point(506, 365)
        green_token18.Name = "green_token18"
        green_token18.Size = New Size(30, 30)
        green_token18.TabIndex = 898
        green_token18.TabStop = False
        green_token18.Tag = "Owned"
        ' 
        ' green_token19
        ' 
        green_token19.BackColor = Color.Transparent
        green_token19.Image = CType(resources.GetObject("green_token19.Image"), Image)
        green_token19.Location = New Point(506, 395)
        green_token19.Name = "green_token19"
        green_token19.Size = New Size(30, 30)
        green_token19.TabIndex = 897
        green_token19.TabStop = False
        green_token19.Tag = "Owned"
        ' 
        ' green_token20
        ' 
        green_token20.BackColor = Color.Transparent
        green_token20.Image = CType(resources.GetObject("green_token20.Image"), Image)
        green_token20.Location = New Point(506, 425)
        green_token20.Name = "green_token20"
        green_token20.Size = New Size(30, 30)
        green_token20.TabIndex = 896
        green_token20.TabStop = False
        green_token20.Tag = "Owned"
        ' 
        ' green_token17
        ' 
        green_token17.BackColor = Color.Transparent
        green_token17.Image = CType(resources.GetObject("green_token17.Image"), Image)
        green_token17.Location = New Point(506, 335)
        green_token17.Name = "green_token17"
        green_token17.Size = New Size(30, 30)
        green_token17.TabIndex = 895
        green_token17.TabStop = False
        green_token17.Tag = "Owned"
        ' 
        ' move_options
        ' 
        move_options.BackColor = Color.Transparent
        move_options.Image = CType(resources.GetObject("move_options.Image"), Image)
        move_options.Location = New Point(252, 641)
        move_options.Name = "move_options"
        move_options.Size = New Size(200, 26)
        move_options.TabIndex = 899
        move_options.TabStop = False
        ' 
        ' focus_rood
        ' 
        focus_rood.BackColor = Color.Transparent
        focus_rood.Image = CType(resources.GetObject("focus_rood.Image"), Image)
        focus_rood.Location = New Point(267, 27)
        focus_rood.Name = "focus_rood"
        focus_rood.Size = New Size(35, 35)
        focus_rood.TabIndex = 900
        focus_rood.TabStop = False
        focus_rood.Visible = False
        ' 
        ' pb_stop
        ' 
        pb_stop.BackColor = Color.Transparent
        pb_stop.Image = CType(resources.GetObject("pb_stop.Image"), Image)
        pb_stop.Location = New Point(951, 38)
        pb_stop.Name = "pb_stop"
        pb_stop.Size = New Size(32, 33)
        pb_stop.TabIndex = 901
        pb_stop.TabStop = False
        pb_stop.Tag = ""
        ' 
        ' MainFrm
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), Image)
        BackgroundImageLayout = ImageLayout.Center
        ClientSize = New Size(1000, 747)
        Controls.Add(pb_stop)
        Controls.Add(focus_rood)
        Controls.Add(move_options)
        Controls.Add(green_token18)
        Controls.Add(green_token19)
        Controls.Add(green_token20)
        Controls.Add(green_token17)
        Controls.Add(green_token13)
        Controls.Add(green_token16)
        Controls.Add(green_token14)
        Controls.Add(green_token15)
        Controls.Add(green_token12)
        Controls.Add(green_token11)
        Controls.Add(red_token18)
        Controls.Add(red_token19)
        Controls.Add(red_token20)
        Controls.Add(red_token17)
        Controls.Add(red_token13)
        Controls.Add(red_token16)
        Controls.Add(red_token14)
        Controls.Add(red_token15)
        Controls.Add(red_token12)
        Controls.Add(red_token11)
        Controls.Add(pot40)
        Controls.Add(pot39)
        Controls.Add(pot38)
        Controls.Add(pot37)
        Controls.Add(pot36)
        Controls.Add(pot35)
        Controls.Add(pot34)
        Controls.Add(pot33)
        Controls.Add(pot32)
        Controls.Add(pot31)
        Controls.Add(pot30)
        Controls.Add(pot29)
        Controls.Add(pot28)
        Controls.Add(pot27)
        Controls.Add(pot26)
        Controls.Add(pot25)
        Controls.Add(pot24)
        Controls.Add(pot23)
        Controls.Add(pot22)
        Controls.Add(pot21)
        Controls.Add(biter)
        Controls.Add(pot20)
        Controls.Add(pot19)
        Controls.Add(pot18)
        Controls.Add(pot17)
        Controls.Add(green_token10)
        Controls.Add(green_token09)
        Controls.Add(red_token09)
        Controls.Add(red_token10)
        Controls.Add(c_r61_g00)
        Controls.Add(c_r00_g61)
        Controls.Add(speelrichting)
        Controls.Add(focus_kader2)
        Controls.Add(focus_kader)
        Controls.Add(pb_temp30)
        Controls.Add(pb_temp)
        Controls.Add(c_r32_g02)
        Controls.Add(c_r45_g15)
        Controls.Add(c_r43_g13)
        Controls.Add(c_r33_g03)
        Controls.Add(c_r34_g04)
        Controls.Add(c_r44_g14)
        Controls.Add(c_r41_g11)
        Controls.Add(c_r35_g05)
        Controls.Add(c_r36_g06)
        Controls.Add(c_r42_g12)
        Controls.Add(c_r39_g09)
        Controls.Add(c_r37_g07)
        Controls.Add(c_r38_g08)
        Controls.Add(c_r40_g10)
        Controls.Add(c_r53_g23)
        Controls.Add(c_r55_g25)
        Controls.Add(c_r52_g22)
        Controls.Add(c_r54_g24)
        Controls.Add(c_r51_g21)
        Controls.Add(c_r56_g26)
        Controls.Add(c_r50_g20)
        Controls.Add(c_r58_g28)
        Controls.Add(c_r49_g19)
        Controls.Add(c_r57_g27)
        Controls.Add(c_r48_g18)
        Controls.Add(c_r60_g30)
        Controls.Add(c_r47_g17)
        Controls.Add(c_r59_g29)
        Controls.Add(c_r30_g60)
        Controls.Add(c_r18_g48)
        Controls.Add(c_r29_g59)
        Controls.Add(c_r17_g47)
        Controls.Add(c_r28_g58)
        Controls.Add(c_r19_g49)
        Controls.Add(c_r27_g57)
        Controls.Add(c_r21_g51)
        Controls.Add(c_r26_g56)
        Controls.Add(c_r20_g50)
        Controls.Add(c_r25_g55)
        Controls.Add(c_r23_g53)
        Controls.Add(c_r24_g54)
        Controls.Add(c_r22_g52)
        Controls.Add(c_r09_g39)
        Controls.Add(c_r08_g38)
        Controls.Add(c_r06_g36)
        Controls.Add(c_r10_g40)
        Controls.Add(c_r11_g41)
        Controls.Add(c_r07_g37)
        Controls.Add(c_r04_g34)
        Controls.Add(c_r12_g42)
        Controls.Add(c_r13_g43)
        Controls.Add(c_r05_g35)
        Controls.Add(c_r02_g32)
        Controls.Add(c_r14_g44)
        Controls.Add(c_r15_g45)
        Controls.Add(c_r03_g33)
        Controls.Add(c_r46_g16)
        Controls.Add(c_r16_g46)
        Controls.Add(c_r31_g01)
        Controls.Add(pot16)
        Controls.Add(pot15)
        Controls.Add(red_token05)
        Controls.Add(green_token05)
        Controls.Add(pot13)
        Controls.Add(pot14)
        Controls.Add(pot11)
        Controls.Add(pot12)
        Controls.Add(pot07)
        Controls.Add(pot06)
        Controls.Add(pot08)
        Controls.Add(pot09)
        Controls.Add(pot10)
        Controls.Add(pot02)
        Controls.Add(pot03)
        Controls.Add(pot04)
        Controls.Add(pot05)
        Controls.Add(pot01)
        Controls.Add(red_token08)
        Controls.Add(green_token08)
        Controls.Add(green_token06)
        Controls.Add(green_token07)
        Controls.Add(green_token01)
        Controls.Add(green_token04)
        Controls.Add(green_token02)
        Controls.Add(green_token03)
        Controls.Add(red_token06)
        Controls.Add(red_token07)
        Controls.Add(red_token01)
        Controls.Add(red_token04)
        Controls.Add(red_token02)
        Controls.Add(red_token03)
        Controls.Add(green_home1)
        Controls.Add(green_home2)
        Controls.Add(green_home3)
        Controls.Add(green_home4)
        Controls.Add(green_home5)
        Controls.Add(green_home6)
        Controls.Add(red_home1)
        Controls.Add(red_home2)
        Controls.Add(red_home3)
        Controls.Add(red_home4)
        Controls.Add(red_home5)
        Controls.Add(red_home6)
        Controls.Add(stick5)
        Controls.Add(c_r01_g31)
        Controls.Add(btn_new_game)
        Controls.Add(Label1)
        Controls.Add(btn_clear)
        Controls.Add(lst_log)
        Controls.Add(Label3)
        Controls.Add(lbl_score)
        Controls.Add(crown)
        Controls.Add(pctCurrPlayer)
        Controls.Add(stick4)
        Controls.Add(btn_cast)
        Controls.Add(stick1)
        Controls.Add(stick2)
        Controls.Add(stick3)
        Controls.Add(txt_info)
        Controls.Add(MenuStrip)
        FormBorderStyle = FormBorderStyle.Fixed3D
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MaximizeBox = False
        Name = "MainFrm"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Patolli"
        MenuStrip.ResumeLayout(False)
        MenuStrip.PerformLayout()
        DirectCast(crown, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pctCurrPlayer, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(stick4, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(btn_cast, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(stick1, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(stick2, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(stick3, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(btn_new_game, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r01_g31, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(stick5, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_home6, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_home5, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_home4, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_home3, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_home2, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_home1, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_home1, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_home2, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_home3, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_home4, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_home5, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_home6, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_token07, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_token06, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_token01, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_token04, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_token02, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_token03, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_token06, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_token07, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_token08, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_token08, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot01, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot05, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot04, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot03, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot02, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot10, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot09, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot08, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot06, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot07, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot12, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot11, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot14, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot13, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_token05, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot15, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot16, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r31_g01, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r16_g46, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r46_g16, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r02_g32, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r14_g44, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r15_g45, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r03_g33, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r04_g34, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r12_g42, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r13_g43, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r05_g35, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r06_g36, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r10_g40, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r11_g41, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r07_g37, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r09_g39, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r08_g38, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r25_g55, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r23_g53, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r24_g54, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r22_g52, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r27_g57, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r21_g51, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r26_g56, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r20_g50, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r30_g60, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r18_g48, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r29_g59, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r17_g47, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r28_g58, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r19_g49, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r53_g23, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r55_g25, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r52_g22, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r54_g24, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r51_g21, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r56_g26, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r50_g20, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r58_g28, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r49_g19, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r57_g27, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r48_g18, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r60_g30, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r47_g17, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r59_g29, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r32_g02, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r45_g15, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r43_g13, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r33_g03, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r34_g04, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r44_g14, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r41_g11, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r35_g05, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r36_g06, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r42_g12, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r39_g09, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r37_g07, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r38_g08, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r40_g10, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pb_temp, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pb_temp30, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(focus_kader, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(focus_kader2, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(speelrichting, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r00_g61, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(c_r61_g00, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_token03, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_token02, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_token04, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_token01, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_token05, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_token10, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_token09, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_token10, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_token09, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot18, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot17, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot20, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot19, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(biter, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot22, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot21, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot30, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot29, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot28, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot27, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot26, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot25, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot24, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot23, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot36, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot35, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot34, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot33, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot32, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot31, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot40, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot39, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot38, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pot37, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_token13, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_token16, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_token14, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_token15, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_token12, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_token11, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_token18, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_token19, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_token20, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(red_token17, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_token13, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_token16, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_token14, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_token15, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_token12, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_token11, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_token18, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_token19, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_token20, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(green_token17, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(move_options, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(focus_rood, ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pb_stop, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
