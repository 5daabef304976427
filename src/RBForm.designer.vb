Partial Class RBForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim formResources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RBForm))
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Book_f = New System.Windows.Forms.ComboBox
        Me.bc_f = New System.Windows.Forms.TextBox
        Me.vc_f = New System.Windows.Forms.TextBox
        Me.Chapter_f = New System.Windows.Forms.ComboBox
        Me.Conf_f = New System.Windows.Forms.Button
        Me.ConfD_f = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.D_L = New System.Windows.Forms.Label
        Me.C_L = New System.Windows.Forms.Label
        Me.O_L = New System.Windows.Forms.Label
        Me.T_L = New System.Windows.Forms.Label
        Me.Dn_Up_F = New System.Windows.Forms.Button
        Me.Dn_f = New System.Windows.Forms.Button
        Me.LoadBox_f = New System.Windows.Forms.TextBox
        Me.Search_F = New System.Windows.Forms.TextBox
        Me.Version_f = New System.Windows.Forms.ComboBox
        Me.CMVers_l = New System.Windows.Forms.Label
        Me.Score_l = New System.Windows.Forms.Label
        Me.Search_l = New System.Windows.Forms.Label
        Me.Goto_l = New System.Windows.Forms.Label
        Me.Verses_f = New System.Windows.Forms.CheckedListBox
        Me.Tools_l = New System.Windows.Forms.Label
        Me.VerseLM_l = New System.Windows.Forms.Label
        Me.Parables_l = New System.Windows.Forms.Label
        Me.fullSearch = New System.Windows.Forms.TextBox
        Me.caseCb = New System.Windows.Forms.CheckBox
        Me.wordsCb = New System.Windows.Forms.CheckBox
        Me.charsCb = New System.Windows.Forms.CheckBox
        Me.classCombo = New System.Windows.Forms.ComboBox
        Me.exitBtn = New System.Windows.Forms.Button
        Me.qGoBtn = New System.Windows.Forms.Button
        Me.nNext = New System.Windows.Forms.Button
        Me.nPrev = New System.Windows.Forms.Button
        Me.UpdateBtn = New System.Windows.Forms.Button
        Me.findL = New System.Windows.Forms.ListBox
        Me.seedBtn = New System.Windows.Forms.Button
        Me.pinned = New System.Windows.Forms.Button
        Me.unpin = New System.Windows.Forms.Button
        Me.clr_savedL = New System.Windows.Forms.Button
        Me.remove_savedL = New System.Windows.Forms.Button
        Me.savedL = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.clr_f = New System.Windows.Forms.Button
        Me.findW = New System.Windows.Forms.TextBox
        Me.quickGo = New System.Windows.Forms.Button
        Me.Browser_New = New System.Windows.Forms.WebBrowser
        Me.BrowserMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Copy_B = New System.Windows.Forms.ToolStripMenuItem
        Me.Detach_B = New System.Windows.Forms.ToolStripMenuItem
        Me.Redock_B = New System.Windows.Forms.ToolStripMenuItem
        Me.Dn_Status = New System.Windows.Forms.StatusStrip
        Me.Dn_SLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.Dn_Progress = New System.Windows.Forms.ToolStripProgressBar
        Me.UpdateLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.Dn_Mods = New System.Windows.Forms.Button
        Me.Dn_Back = New System.Windows.Forms.Button
        Me.Dn_Boxes = New System.Windows.Forms.ListBox
        Me.Dn_Panel_01 = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.CheckBox_opt6 = New System.Windows.Forms.CheckBox
        Me.CheckBox_opt1 = New System.Windows.Forms.CheckBox
        Me.CheckBox_opt2 = New System.Windows.Forms.CheckBox
        Me.Dn_Panel_02 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.Dn_Edit_Cat = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.Dn_Edit_Bk = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.Dn_Edit_Chp = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.Dn_Edit_Par = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.BkTips_toolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.BrowserMenu.SuspendLayout()
        Me.Dn_Status.SuspendLayout()
        Me.Dn_Panel_01.SuspendLayout()
        Me.Dn_Panel_02.SuspendLayout()
        Me.Dn_Edit_Cat.SuspendLayout()
        Me.Dn_Edit_Bk.SuspendLayout()
        Me.Dn_Edit_Chp.SuspendLayout()
        Me.Dn_Edit_Par.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button1.Location = New System.Drawing.Point(946, 228)
        Me.Button1.Name = Resources.GetText(2131588686)
        Me.Button1.Size = New System.Drawing.Size(65, 29)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = Resources.GetText(2131588668)
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button5.Location = New System.Drawing.Point(31, 177)
        Me.Button5.Name = Resources.GetText(2131588649)
        Me.Button5.Size = New System.Drawing.Size(85, 29)
        Me.Button5.TabIndex = 8
        Me.Button5.Text = Resources.GetText(2131588638)
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Book_f
        '
        Me.Book_f.Font = New System.Drawing.Font(Resources.GetText(2131589111), 8.25!, System.Drawing.FontStyle.Bold)
        Me.Book_f.FormattingEnabled = True
        Me.Book_f.Location = New System.Drawing.Point(7, 117)
        Me.Book_f.MaxDropDownItems = 15
        Me.Book_f.MaxLength = 3
        Me.Book_f.Name = Resources.GetText(2131589096)
        Me.Book_f.Size = New System.Drawing.Size(60, 21)
        Me.Book_f.TabIndex = 2
        '
        'bc_f
        '
        Me.bc_f.Location = New System.Drawing.Point(42, 76)
        Me.bc_f.MaxLength = 3
        Me.bc_f.Name = Resources.GetText(2131589074)
        Me.bc_f.Size = New System.Drawing.Size(40, 20)
        Me.bc_f.TabIndex = 1
        Me.bc_f.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vc_f
        '
        Me.vc_f.Location = New System.Drawing.Point(110, 76)
        Me.vc_f.MaxLength = 3
        Me.vc_f.Name = Resources.GetText(2131589063)
        Me.vc_f.Size = New System.Drawing.Size(40, 20)
        Me.vc_f.TabIndex = 2
        Me.vc_f.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Chapter_f
        '
        Me.Chapter_f.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Chapter_f.FormattingEnabled = True
        Me.Chapter_f.Location = New System.Drawing.Point(5, 34)
        Me.Chapter_f.Name = Resources.GetText(2131589064)
        Me.Chapter_f.Size = New System.Drawing.Size(145, 21)
        Me.Chapter_f.TabIndex = 0
        '
        'Conf_f
        '
        Me.Conf_f.BackColor = System.Drawing.SystemColors.Control
        Me.Conf_f.Font = New System.Drawing.Font(Resources.GetText(2131589049), 12.0!)
        Me.Conf_f.Location = New System.Drawing.Point(6, 143)
        Me.Conf_f.Name = Resources.GetText(2131589015)
        Me.Conf_f.Size = New System.Drawing.Size(28, 28)
        Me.Conf_f.TabIndex = 4
        Me.Conf_f.Text = Resources.GetText(2131588997)
        Me.Conf_f.UseVisualStyleBackColor = True
        '
        'ConfD_f
        '
        Me.ConfD_f.BackColor = System.Drawing.SystemColors.Control
        Me.ConfD_f.Font = New System.Drawing.Font(Resources.GetText(2131589049), 12.0!)
        Me.ConfD_f.Location = New System.Drawing.Point(39, 143)
        Me.ConfD_f.Name = Resources.GetText(2131589004)
        Me.ConfD_f.Size = New System.Drawing.Size(28, 28)
        Me.ConfD_f.TabIndex = 5
        Me.ConfD_f.Text = Resources.GetText(2131588978)
        Me.ConfD_f.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.SystemColors.Control
        Me.Button6.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button6.Location = New System.Drawing.Point(36, 176)
        Me.Button6.Name = Resources.GetText(2131588965)
        Me.Button6.Size = New System.Drawing.Size(85, 29)
        Me.Button6.TabIndex = 4
        Me.Button6.Text = Resources.GetText(2131588971)
        Me.Button6.UseVisualStyleBackColor = True
        '
        'D_L
        '
        Me.D_L.AutoSize = True
        Me.D_L.BackColor = System.Drawing.Color.Transparent
        Me.D_L.ForeColor = System.Drawing.Color.DarkRed
        Me.D_L.Location = New System.Drawing.Point(91, 103)
        Me.D_L.Name = Resources.GetText(2131588934)
        Me.D_L.Size = New System.Drawing.Size(45, 13)
        Me.D_L.TabIndex = 13
        Me.D_L.Text = Resources.GetText(2131588917)
        '
        'C_L
        '
        Me.C_L.AutoSize = True
        Me.C_L.BackColor = System.Drawing.Color.Transparent
        Me.C_L.ForeColor = System.Drawing.Color.DarkRed
        Me.C_L.Location = New System.Drawing.Point(6, 103)
        Me.C_L.Name = Resources.GetText(2131588922)
        Me.C_L.Size = New System.Drawing.Size(47, 13)
        Me.C_L.TabIndex = 12
        Me.C_L.Text = Resources.GetText(2131588905)
        '
        'O_L
        '
        Me.O_L.AutoSize = True
        Me.O_L.BackColor = System.Drawing.Color.Transparent
        Me.O_L.ForeColor = System.Drawing.Color.DarkRed
        Me.O_L.Location = New System.Drawing.Point(6, 63)
        Me.O_L.Name = Resources.GetText(2131588889)
        Me.O_L.Size = New System.Drawing.Size(38, 13)
        Me.O_L.TabIndex = 11
        Me.O_L.Text = Resources.GetText(2131588876)
        '
        'T_L
        '
        Me.T_L.AutoSize = True
        Me.T_L.BackColor = System.Drawing.Color.Transparent
        Me.T_L.ForeColor = System.Drawing.Color.DarkRed
        Me.T_L.Location = New System.Drawing.Point(6, 22)
        Me.T_L.Name = Resources.GetText(2131588339)
        Me.T_L.Size = New System.Drawing.Size(50, 13)
        Me.T_L.TabIndex = 10
        Me.T_L.Text = Resources.GetText(2131588326)
        '
        'Dn_Up_F
        '
        Me.Dn_Up_F.BackColor = System.Drawing.SystemColors.Control
        Me.Dn_Up_F.Font = New System.Drawing.Font(Resources.GetText(2131589049), 12.0!)
        Me.Dn_Up_F.Location = New System.Drawing.Point(111, 143)
        Me.Dn_Up_F.Name = Resources.GetText(2131588313)
        Me.Dn_Up_F.Size = New System.Drawing.Size(28, 28)
        Me.Dn_Up_F.TabIndex = 7
        Me.Dn_Up_F.Text = Resources.GetText(2131588303)
        Me.Dn_Up_F.UseVisualStyleBackColor = True
        '
        'Dn_f
        '
        Me.Dn_f.BackColor = System.Drawing.SystemColors.Control
        Me.Dn_f.Font = New System.Drawing.Font(Resources.GetText(2131589049), 12.0!)
        Me.Dn_f.Location = New System.Drawing.Point(80, 143)
        Me.Dn_f.Name = Resources.GetText(2131588278)
        Me.Dn_f.Size = New System.Drawing.Size(28, 28)
        Me.Dn_f.TabIndex = 6
        Me.Dn_f.Text = Resources.GetText(2131588260)
        Me.Dn_f.UseVisualStyleBackColor = True
        '
        'LoadBox_f
        '
        Me.LoadBox_f.Location = New System.Drawing.Point(6, 36)
        Me.LoadBox_f.MaxLength = 50
        Me.LoadBox_f.Name = Resources.GetText(2131588271)
        Me.LoadBox_f.Size = New System.Drawing.Size(132, 20)
        Me.LoadBox_f.TabIndex = 0
        '
        'Search_F
        '
        Me.Search_F.Font = New System.Drawing.Font(Resources.GetText(2131589111), 8.25!, System.Drawing.FontStyle.Bold)
        Me.Search_F.Location = New System.Drawing.Point(80, 117)
        Me.Search_F.MaxLength = 3
        Me.Search_F.Name = Resources.GetText(2131588242)
        Me.Search_F.Size = New System.Drawing.Size(59, 20)
        Me.Search_F.TabIndex = 3
        Me.Search_F.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Version_f
        '
        Me.Version_f.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Version_f.Font = New System.Drawing.Font(Resources.GetText(2131589111), 8.25!, System.Drawing.FontStyle.Bold)
        Me.Version_f.FormattingEnabled = True
        Me.Version_f.Location = New System.Drawing.Point(6, 77)
        Me.Version_f.MaxDropDownItems = 34
        Me.Version_f.Name = Resources.GetText(2131588228)
        Me.Version_f.Size = New System.Drawing.Size(132, 21)
        Me.Version_f.TabIndex = 1
        '
        'CMVers_l
        '
        Me.CMVers_l.AutoSize = True
        Me.CMVers_l.BackColor = System.Drawing.Color.Transparent
        Me.CMVers_l.ForeColor = System.Drawing.Color.DarkRed
        Me.CMVers_l.Location = New System.Drawing.Point(5, 105)
        Me.CMVers_l.Name = Resources.GetText(2131588232)
        Me.CMVers_l.Size = New System.Drawing.Size(40, 13)
        Me.CMVers_l.TabIndex = 10
        Me.CMVers_l.Text = Resources.GetText(2131588222)
        '
        'Score_l
        '
        Me.Score_l.AutoSize = True
        Me.Score_l.BackColor = System.Drawing.Color.Transparent
        Me.Score_l.ForeColor = System.Drawing.Color.DarkRed
        Me.Score_l.Location = New System.Drawing.Point(90, 79)
        Me.Score_l.Name = Resources.GetText(2131588181)
        Me.Score_l.Size = New System.Drawing.Size(18, 13)
        Me.Score_l.TabIndex = 9
        Me.Score_l.Text = Resources.GetText(2131588187)
        '
        'Search_l
        '
        Me.Search_l.AutoSize = True
        Me.Search_l.BackColor = System.Drawing.Color.Transparent
        Me.Search_l.ForeColor = System.Drawing.Color.DarkRed
        Me.Search_l.Location = New System.Drawing.Point(5, 79)
        Me.Search_l.Name = Resources.GetText(2131588173)
        Me.Search_l.Size = New System.Drawing.Size(35, 13)
        Me.Search_l.TabIndex = 8
        Me.Search_l.Text = Resources.GetText(2131588147)
        '
        'Goto_l
        '
        Me.Goto_l.AutoSize = True
        Me.Goto_l.BackColor = System.Drawing.Color.Transparent
        Me.Goto_l.ForeColor = System.Drawing.Color.DarkRed
        Me.Goto_l.Location = New System.Drawing.Point(5, 20)
        Me.Goto_l.Name = Resources.GetText(2131588134)
        Me.Goto_l.Size = New System.Drawing.Size(34, 13)
        Me.Goto_l.TabIndex = 6
        Me.Goto_l.Text = Resources.GetText(2131588117)
        '
        'Verses_f
        '
        Me.Verses_f.CheckOnClick = True
        Me.Verses_f.FormattingEnabled = True
        Me.Verses_f.Location = New System.Drawing.Point(5, 119)
        Me.Verses_f.Name = Resources.GetText(2131588121)
        Me.Verses_f.Size = New System.Drawing.Size(145, 49)
        Me.Verses_f.TabIndex = 3
        '
        'Tools_l
        '
        Me.Tools_l.AutoSize = True
        Me.Tools_l.BackColor = System.Drawing.Color.Transparent
        Me.Tools_l.Font = New System.Drawing.Font(Resources.GetText(2131589111), 8.25!, System.Drawing.FontStyle.Bold)
        Me.Tools_l.Location = New System.Drawing.Point(5, 60)
        Me.Tools_l.Name = Resources.GetText(2131588110)
        Me.Tools_l.Size = New System.Drawing.Size(59, 13)
        Me.Tools_l.TabIndex = 7
        Me.Tools_l.Text = Resources.GetText(2131588326)
        '
        'VerseLM_l
        '
        Me.VerseLM_l.AutoSize = True
        Me.VerseLM_l.BackColor = System.Drawing.Color.Transparent
        Me.VerseLM_l.ForeColor = System.Drawing.Color.DarkRed
        Me.VerseLM_l.Location = New System.Drawing.Point(6, 62)
        Me.VerseLM_l.Name = Resources.GetText(2131588604)
        Me.VerseLM_l.Size = New System.Drawing.Size(51, 13)
        Me.VerseLM_l.TabIndex = 8
        Me.VerseLM_l.Text = Resources.GetText(2131588579)
        '
        'Parables_l
        '
        Me.Parables_l.AutoSize = True
        Me.Parables_l.BackColor = System.Drawing.Color.Transparent
        Me.Parables_l.ForeColor = System.Drawing.Color.DarkRed
        Me.Parables_l.Location = New System.Drawing.Point(6, 21)
        Me.Parables_l.Name = Resources.GetText(2131588560)
        Me.Parables_l.Size = New System.Drawing.Size(49, 13)
        Me.Parables_l.TabIndex = 7
        Me.Parables_l.Text = Resources.GetText(2131588551)
        '
        'fullSearch
        '
        Me.fullSearch.Location = New System.Drawing.Point(6, 35)
        Me.fullSearch.Name = Resources.GetText(2131588532)
        Me.fullSearch.Size = New System.Drawing.Size(137, 20)
        Me.fullSearch.TabIndex = 0
        '
        'caseCb
        '
        Me.caseCb.AutoSize = True
        Me.caseCb.BackColor = System.Drawing.Color.Transparent
        Me.caseCb.Location = New System.Drawing.Point(6, 149)
        Me.caseCb.Name = Resources.GetText(2131588517)
        Me.caseCb.Size = New System.Drawing.Size(133, 17)
        Me.caseCb.TabIndex = 4
        Me.caseCb.Text = Resources.GetText(2131588523)
        Me.caseCb.UseVisualStyleBackColor = False
        '
        'wordsCb
        '
        Me.wordsCb.AutoSize = True
        Me.wordsCb.BackColor = System.Drawing.Color.Transparent
        Me.wordsCb.Checked = True
        Me.wordsCb.CheckState = System.Windows.Forms.CheckState.Checked
        Me.wordsCb.Location = New System.Drawing.Point(6, 126)
        Me.wordsCb.Name = Resources.GetText(2131588494)
        Me.wordsCb.Size = New System.Drawing.Size(125, 17)
        Me.wordsCb.TabIndex = 3
        Me.wordsCb.Text = Resources.GetText(2131588477)
        Me.wordsCb.UseVisualStyleBackColor = False
        '
        'charsCb
        '
        Me.charsCb.AutoSize = True
        Me.charsCb.BackColor = System.Drawing.Color.Transparent
        Me.charsCb.Location = New System.Drawing.Point(6, 103)
        Me.charsCb.Name = Resources.GetText(2131588428)
        Me.charsCb.Size = New System.Drawing.Size(121, 17)
        Me.charsCb.TabIndex = 2
        Me.charsCb.Text = Resources.GetText(2131588413)
        Me.charsCb.UseVisualStyleBackColor = False
        '
        'classCombo
        '
        Me.classCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.classCombo.FormattingEnabled = True
        Me.classCombo.Location = New System.Drawing.Point(6, 76)
        Me.classCombo.Name = Resources.GetText(2131588369)
        Me.classCombo.Size = New System.Drawing.Size(137, 21)
        Me.classCombo.TabIndex = 1
        '
        'exitBtn
        '
        Me.exitBtn.BackColor = System.Drawing.SystemColors.Control
        Me.exitBtn.Enabled = False
        Me.exitBtn.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.exitBtn.Location = New System.Drawing.Point(32, 176)
        Me.exitBtn.Name = Resources.GetText(2131588358)
        Me.exitBtn.Size = New System.Drawing.Size(85, 29)
        Me.exitBtn.TabIndex = 5
        Me.exitBtn.Text = Resources.GetText(2131587828)
        Me.exitBtn.UseVisualStyleBackColor = True
        '
        'qGoBtn
        '
        Me.qGoBtn.BackColor = System.Drawing.SystemColors.Control
        Me.qGoBtn.Enabled = False
        Me.qGoBtn.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.qGoBtn.Location = New System.Drawing.Point(164, 180)
        Me.qGoBtn.Name = Resources.GetText(2131587815)
        Me.qGoBtn.Size = New System.Drawing.Size(72, 24)
        Me.qGoBtn.TabIndex = 6
        Me.qGoBtn.Text = Resources.GetText(2131587816)
        Me.qGoBtn.UseVisualStyleBackColor = True
        '
        'nNext
        '
        Me.nNext.BackColor = System.Drawing.SystemColors.Control
        Me.nNext.Enabled = False
        Me.nNext.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.nNext.Location = New System.Drawing.Point(164, 151)
        Me.nNext.Name = Resources.GetText(2131587803)
        Me.nNext.Size = New System.Drawing.Size(72, 24)
        Me.nNext.TabIndex = 3
        Me.nNext.Text = Resources.GetText(2131587784)
        Me.nNext.UseVisualStyleBackColor = True
        '
        'nPrev
        '
        Me.nPrev.BackColor = System.Drawing.SystemColors.Control
        Me.nPrev.Enabled = False
        Me.nPrev.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.nPrev.Location = New System.Drawing.Point(85, 151)
        Me.nPrev.Name = Resources.GetText(2131587745)
        Me.nPrev.Size = New System.Drawing.Size(72, 24)
        Me.nPrev.TabIndex = 2
        Me.nPrev.Text = Resources.GetText(2131587732)
        Me.nPrev.UseVisualStyleBackColor = True
        '
        'UpdateBtn
        '
        Me.UpdateBtn.BackColor = System.Drawing.SystemColors.Control
        Me.UpdateBtn.Enabled = False
        Me.UpdateBtn.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.UpdateBtn.Location = New System.Drawing.Point(85, 180)
        Me.UpdateBtn.Name = Resources.GetText(2131587715)
        Me.UpdateBtn.Size = New System.Drawing.Size(72, 24)
        Me.UpdateBtn.TabIndex = 5
        Me.UpdateBtn.Text = Resources.GetText(2131587702)
        Me.UpdateBtn.UseVisualStyleBackColor = True
        '
        'findL
        '
        Me.findL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.findL.ColumnWidth = 99
        Me.findL.FormattingEnabled = True
        Me.findL.Location = New System.Drawing.Point(6, 21)
        Me.findL.MinimumSize = New System.Drawing.Size(202, 121)
        Me.findL.MultiColumn = True
        Me.findL.Name = Resources.GetText(2131587686)
        Me.findL.Size = New System.Drawing.Size(204, 121)
        Me.findL.TabIndex = 0
        '
        'seedBtn
        '
        Me.seedBtn.BackColor = System.Drawing.SystemColors.Control
        Me.seedBtn.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.seedBtn.Location = New System.Drawing.Point(6, 151)
        Me.seedBtn.Name = Resources.GetText(2131587668)
        Me.seedBtn.Size = New System.Drawing.Size(72, 24)
        Me.seedBtn.TabIndex = 1
        Me.seedBtn.Text = Resources.GetText(2131587674)
        Me.seedBtn.UseVisualStyleBackColor = True
        '
        'pinned
        '
        Me.pinned.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pinned.BackColor = System.Drawing.SystemColors.Control
        Me.pinned.Enabled = False
        Me.pinned.Font = New System.Drawing.Font(Resources.GetText(2131587633), 9.0!, System.Drawing.FontStyle.Bold)
        Me.pinned.Location = New System.Drawing.Point(215, 19)
        Me.pinned.Name = Resources.GetText(2131587617)
        Me.pinned.Size = New System.Drawing.Size(21, 25)
        Me.pinned.TabIndex = 7
        Me.pinned.Text = Resources.GetText(2131587604)
        Me.pinned.UseVisualStyleBackColor = True
        '
        'unpin
        '
        Me.unpin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.unpin.BackColor = System.Drawing.SystemColors.Control
        Me.unpin.Enabled = False
        Me.unpin.Font = New System.Drawing.Font(Resources.GetText(2131587633), 9.0!, System.Drawing.FontStyle.Bold)
        Me.unpin.Location = New System.Drawing.Point(215, 116)
        Me.unpin.Name = Resources.GetText(2131587612)
        Me.unpin.Size = New System.Drawing.Size(21, 25)
        Me.unpin.TabIndex = 9
        Me.unpin.Text = Resources.GetText(2131587587)
        Me.unpin.UseVisualStyleBackColor = True
        '
        'clr_savedL
        '
        Me.clr_savedL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.clr_savedL.BackColor = System.Drawing.SystemColors.Control
        Me.clr_savedL.Font = New System.Drawing.Font(Resources.GetText(2131587595), 9.75!, System.Drawing.FontStyle.Bold)
        Me.clr_savedL.Location = New System.Drawing.Point(215, 67)
        Me.clr_savedL.Name = Resources.GetText(2131588094)
        Me.clr_savedL.Size = New System.Drawing.Size(21, 25)
        Me.clr_savedL.TabIndex = 8
        Me.clr_savedL.Text = Resources.GetText(2131588076)
        Me.clr_savedL.UseVisualStyleBackColor = True
        '
        'remove_savedL
        '
        Me.remove_savedL.BackColor = System.Drawing.SystemColors.Control
        Me.remove_savedL.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.remove_savedL.Location = New System.Drawing.Point(6, 179)
        Me.remove_savedL.Name = Resources.GetText(2131588052)
        Me.remove_savedL.Size = New System.Drawing.Size(72, 24)
        Me.remove_savedL.TabIndex = 4
        Me.remove_savedL.Text = Resources.GetText(2131588059)
        Me.remove_savedL.UseVisualStyleBackColor = True
        '
        'savedL
        '
        Me.savedL.Font = New System.Drawing.Font(Resources.GetText(2131589111), 9.0!, System.Drawing.FontStyle.Bold)
        Me.savedL.FormattingEnabled = True
        Me.savedL.ItemHeight = 15
        Me.savedL.Location = New System.Drawing.Point(6, 36)
        Me.savedL.Name = Resources.GetText(2131588020)
        Me.savedL.Size = New System.Drawing.Size(120, 64)
        Me.savedL.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = Resources.GetText(2131588004)
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = Resources.GetText(2131588011)
        '
        'clr_f
        '
        Me.clr_f.BackColor = System.Drawing.SystemColors.Control
        Me.clr_f.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.clr_f.Location = New System.Drawing.Point(23, 176)
        Me.clr_f.Name = Resources.GetText(2131587968)
        Me.clr_f.Size = New System.Drawing.Size(85, 29)
        Me.clr_f.TabIndex = 3
        Me.clr_f.Text = Resources.GetText(2131587957)
        Me.clr_f.UseVisualStyleBackColor = True
        '
        'findW
        '
        Me.findW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.findW.BackColor = System.Drawing.Color.Linen
        Me.findW.Font = New System.Drawing.Font(Resources.GetText(2131588699), 14.25!, System.Drawing.FontStyle.Bold)
        Me.findW.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.findW.Location = New System.Drawing.Point(7, 228)
        Me.findW.Name = Resources.GetText(2131587950)
        Me.findW.ReadOnly = True
        Me.findW.Size = New System.Drawing.Size(853, 30)
        Me.findW.TabIndex = 1
        Me.findW.TabStop = False
        Me.findW.WordWrap = False
        '
        'quickGo
        '
        Me.quickGo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.quickGo.BackColor = System.Drawing.SystemColors.Control
        Me.quickGo.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.quickGo.Location = New System.Drawing.Point(867, 228)
        Me.quickGo.Name = Resources.GetText(2131587934)
        Me.quickGo.Size = New System.Drawing.Size(70, 29)
        Me.quickGo.TabIndex = 7
        Me.quickGo.Text = Resources.GetText(2131587917)
        Me.quickGo.UseVisualStyleBackColor = True
        '
        'Browser_New
        '
        Me.Browser_New.AllowWebBrowserDrop = False
        Me.Browser_New.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Browser_New.ContextMenuStrip = Me.BrowserMenu
        Me.Browser_New.IsWebBrowserContextMenuEnabled = False
        Me.Browser_New.Location = New System.Drawing.Point(1, 1)
        Me.Browser_New.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Browser_New.Name = Resources.GetText(2131587888)
        Me.Browser_New.ScriptErrorsSuppressed = True
        Me.Browser_New.Size = New System.Drawing.Size(998, 403)
        Me.Browser_New.TabIndex = 0
        '
        'BrowserMenu
        '
        Me.BrowserMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Copy_B, Me.Detach_B, Me.Redock_B})
        Me.BrowserMenu.Name = Resources.GetText(2131587878)
        Me.BrowserMenu.ShowImageMargin = False
        Me.BrowserMenu.Size = New System.Drawing.Size(107, 70)
        '
        'Copy_B
        '
        Me.Copy_B.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Copy_B.Name = Resources.GetText(2131587865)
        Me.Copy_B.Size = New System.Drawing.Size(106, 22)
        Me.Copy_B.Text = Resources.GetText(2131587828)
        '
        'Detach_B
        '
        Me.Detach_B.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Detach_B.Name = Resources.GetText(2131587306)
        Me.Detach_B.Size = New System.Drawing.Size(106, 22)
        Me.Detach_B.Text = Resources.GetText(2131588971)
        '
        'Redock_B
        '
        Me.Redock_B.Name = Resources.GetText(2131587235)
        Me.Redock_B.Size = New System.Drawing.Size(106, 22)
        Me.Redock_B.Text = Resources.GetText(2131587200)
        '
        'Dn_Status
        '
        Me.Dn_Status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Dn_SLabel, Me.Dn_Progress, Me.UpdateLabel})
        Me.Dn_Status.Location = New System.Drawing.Point(0, 674)
        Me.Dn_Status.Name = Resources.GetText(2131587187)
        Me.Dn_Status.Size = New System.Drawing.Size(1016, 22)
        Me.Dn_Status.TabIndex = 13
        Me.Dn_Status.Text = Resources.GetText(2131587187)
        '
        'Dn_SLabel
        '
        Me.Dn_SLabel.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Dn_SLabel.Name = Resources.GetText(2131587180)
        Me.Dn_SLabel.Size = New System.Drawing.Size(868, 17)
        Me.Dn_SLabel.Spring = True
        Me.Dn_SLabel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Dn_Progress
        '
        Me.Dn_Progress.ForeColor = System.Drawing.Color.RosyBrown
        Me.Dn_Progress.Name = Resources.GetText(2131587155)
        Me.Dn_Progress.Size = New System.Drawing.Size(100, 16)
        Me.Dn_Progress.Visible = False
        '
        'UpdateLabel
        '
        Me.UpdateLabel.IsLink = True
        Me.UpdateLabel.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.UpdateLabel.Name = Resources.GetText(2131587147)
        Me.UpdateLabel.Size = New System.Drawing.Size(133, 17)
        Me.UpdateLabel.Text = Resources.GetText(2131587130)
        Me.UpdateLabel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Dn_Mods
        '
        Me.Dn_Mods.BackColor = System.Drawing.SystemColors.Control
        Me.Dn_Mods.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Dn_Mods.Location = New System.Drawing.Point(72, 176)
        Me.Dn_Mods.Name = Resources.GetText(2131587098)
        Me.Dn_Mods.Size = New System.Drawing.Size(62, 26)
        Me.Dn_Mods.TabIndex = 2
        Me.Dn_Mods.Text = Resources.GetText(2131587080)
        Me.Dn_Mods.UseVisualStyleBackColor = True
        '
        'Dn_Back
        '
        Me.Dn_Back.BackColor = System.Drawing.SystemColors.Control
        Me.Dn_Back.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Dn_Back.Location = New System.Drawing.Point(8, 177)
        Me.Dn_Back.Name = Resources.GetText(2131587582)
        Me.Dn_Back.Size = New System.Drawing.Size(60, 26)
        Me.Dn_Back.TabIndex = 1
        Me.Dn_Back.Text = Resources.GetText(2131587555)
        Me.Dn_Back.UseVisualStyleBackColor = True
        '
        'Dn_Boxes
        '
        Me.Dn_Boxes.FormattingEnabled = True
        Me.Dn_Boxes.HorizontalScrollbar = True
        Me.Dn_Boxes.Location = New System.Drawing.Point(8, 21)
        Me.Dn_Boxes.Name = Resources.GetText(2131587542)
        Me.Dn_Boxes.Size = New System.Drawing.Size(126, 147)
        Me.Dn_Boxes.TabIndex = 0
        '
        'Dn_Panel_01
        '
        Me.Dn_Panel_01.BackColor = System.Drawing.Color.RosyBrown
        Me.Dn_Panel_01.BackgroundImage = My.Resources.Resources._328989
        Me.Dn_Panel_01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Dn_Panel_01.Controls.Add(Me.Label1)
        Me.Dn_Panel_01.Controls.Add(Me.savedL)
        Me.Dn_Panel_01.Controls.Add(Me.clr_f)
        Me.Dn_Panel_01.Controls.Add(Me.Label19)
        Me.Dn_Panel_01.Controls.Add(Me.CheckBox_opt6)
        Me.Dn_Panel_01.Controls.Add(Me.CheckBox_opt1)
        Me.Dn_Panel_01.Controls.Add(Me.CheckBox_opt2)
        Me.Dn_Panel_01.Location = New System.Drawing.Point(7, 8)
        Me.Dn_Panel_01.Name = Resources.GetText(2131587527)
        Me.Dn_Panel_01.Size = New System.Drawing.Size(133, 212)
        Me.Dn_Panel_01.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.RosyBrown
        Me.Label19.Font = New System.Drawing.Font(Resources.GetText(2131587530), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label19.ForeColor = System.Drawing.Color.Linen
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(0, 0)
        Me.Label19.Name = Resources.GetText(2131587512)
        Me.Label19.Size = New System.Drawing.Size(132, 17)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = Resources.GetText(2131587503)
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox_opt6
        '
        Me.CheckBox_opt6.AutoSize = True
        Me.CheckBox_opt6.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_opt6.Location = New System.Drawing.Point(6, 152)
        Me.CheckBox_opt6.Name = Resources.GetText(2131587485)
        Me.CheckBox_opt6.Size = New System.Drawing.Size(97, 17)
        Me.CheckBox_opt6.TabIndex = 2
        Me.CheckBox_opt6.Text = Resources.GetText(2131587462)
        Me.CheckBox_opt6.UseVisualStyleBackColor = False
        '
        'CheckBox_opt1
        '
        Me.CheckBox_opt1.AutoSize = True
        Me.CheckBox_opt1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_opt1.Location = New System.Drawing.Point(6, 129)
        Me.CheckBox_opt1.Name = Resources.GetText(2131587453)
        Me.CheckBox_opt1.Size = New System.Drawing.Size(96, 17)
        Me.CheckBox_opt1.TabIndex = 2
        Me.CheckBox_opt1.Text = Resources.GetText(2131587427)
        Me.CheckBox_opt1.UseVisualStyleBackColor = False
        '
        'CheckBox_opt2
        '
        Me.CheckBox_opt2.AutoSize = True
        Me.CheckBox_opt2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_opt2.Location = New System.Drawing.Point(6, 106)
        Me.CheckBox_opt2.Name = Resources.GetText(2131587419)
        Me.CheckBox_opt2.Size = New System.Drawing.Size(122, 17)
        Me.CheckBox_opt2.TabIndex = 2
        Me.CheckBox_opt2.Text = Resources.GetText(2131587403)
        Me.CheckBox_opt2.UseVisualStyleBackColor = False
        '
        'Dn_Panel_02
        '
        Me.Dn_Panel_02.BackColor = System.Drawing.Color.RosyBrown
        Me.Dn_Panel_02.BackgroundImage = My.Resources.Resources._328989
        Me.Dn_Panel_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Dn_Panel_02.Controls.Add(Me.D_L)
        Me.Dn_Panel_02.Controls.Add(Me.T_L)
        Me.Dn_Panel_02.Controls.Add(Me.C_L)
        Me.Dn_Panel_02.Controls.Add(Me.Book_f)
        Me.Dn_Panel_02.Controls.Add(Me.O_L)
        Me.Dn_Panel_02.Controls.Add(Me.ConfD_f)
        Me.Dn_Panel_02.Controls.Add(Me.Conf_f)
        Me.Dn_Panel_02.Controls.Add(Me.Dn_Up_F)
        Me.Dn_Panel_02.Controls.Add(Me.Button5)
        Me.Dn_Panel_02.Controls.Add(Me.Dn_f)
        Me.Dn_Panel_02.Controls.Add(Me.Version_f)
        Me.Dn_Panel_02.Controls.Add(Me.LoadBox_f)
        Me.Dn_Panel_02.Controls.Add(Me.Search_F)
        Me.Dn_Panel_02.Controls.Add(Me.Label9)
        Me.Dn_Panel_02.Location = New System.Drawing.Point(146, 8)
        Me.Dn_Panel_02.Name = Resources.GetText(2131587354)
        Me.Dn_Panel_02.Size = New System.Drawing.Size(145, 212)
        Me.Dn_Panel_02.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.RosyBrown
        Me.Label9.Font = New System.Drawing.Font(Resources.GetText(2131587530), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.Linen
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = Resources.GetText(2131587337)
        Me.Label9.Size = New System.Drawing.Size(144, 17)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = Resources.GetText(2131590911)
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Dn_Edit_Cat
        '
        Me.Dn_Edit_Cat.BackColor = System.Drawing.Color.RosyBrown
        Me.Dn_Edit_Cat.BackgroundImage = My.Resources.Resources._328989
        Me.Dn_Edit_Cat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Dn_Edit_Cat.Controls.Add(Me.VerseLM_l)
        Me.Dn_Edit_Cat.Controls.Add(Me.fullSearch)
        Me.Dn_Edit_Cat.Controls.Add(Me.Parables_l)
        Me.Dn_Edit_Cat.Controls.Add(Me.exitBtn)
        Me.Dn_Edit_Cat.Controls.Add(Me.classCombo)
        Me.Dn_Edit_Cat.Controls.Add(Me.caseCb)
        Me.Dn_Edit_Cat.Controls.Add(Me.charsCb)
        Me.Dn_Edit_Cat.Controls.Add(Me.wordsCb)
        Me.Dn_Edit_Cat.Controls.Add(Me.Label14)
        Me.Dn_Edit_Cat.Location = New System.Drawing.Point(297, 8)
        Me.Dn_Edit_Cat.Name = Resources.GetText(2131590882)
        Me.Dn_Edit_Cat.Size = New System.Drawing.Size(150, 212)
        Me.Dn_Edit_Cat.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.RosyBrown
        Me.Label14.Font = New System.Drawing.Font(Resources.GetText(2131587530), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.Linen
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Name = Resources.GetText(2131590865)
        Me.Label14.Size = New System.Drawing.Size(149, 17)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = Resources.GetText(2131590855)
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Dn_Edit_Bk
        '
        Me.Dn_Edit_Bk.BackColor = System.Drawing.Color.RosyBrown
        Me.Dn_Edit_Bk.BackgroundImage = My.Resources.Resources._328989
        Me.Dn_Edit_Bk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Dn_Edit_Bk.Controls.Add(Me.CMVers_l)
        Me.Dn_Edit_Bk.Controls.Add(Me.Chapter_f)
        Me.Dn_Edit_Bk.Controls.Add(Me.Score_l)
        Me.Dn_Edit_Bk.Controls.Add(Me.Button6)
        Me.Dn_Edit_Bk.Controls.Add(Me.Search_l)
        Me.Dn_Edit_Bk.Controls.Add(Me.vc_f)
        Me.Dn_Edit_Bk.Controls.Add(Me.Goto_l)
        Me.Dn_Edit_Bk.Controls.Add(Me.bc_f)
        Me.Dn_Edit_Bk.Controls.Add(Me.Verses_f)
        Me.Dn_Edit_Bk.Controls.Add(Me.Tools_l)
        Me.Dn_Edit_Bk.Controls.Add(Me.Label16)
        Me.Dn_Edit_Bk.Location = New System.Drawing.Point(453, 8)
        Me.Dn_Edit_Bk.Name = Resources.GetText(2131590834)
        Me.Dn_Edit_Bk.Size = New System.Drawing.Size(157, 212)
        Me.Dn_Edit_Bk.TabIndex = 4
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.RosyBrown
        Me.Label16.Font = New System.Drawing.Font(Resources.GetText(2131587530), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.Linen
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Name = Resources.GetText(2131590817)
        Me.Label16.Size = New System.Drawing.Size(156, 17)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = Resources.GetText(2131590807)
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Dn_Edit_Chp
        '
        Me.Dn_Edit_Chp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dn_Edit_Chp.BackColor = System.Drawing.Color.RosyBrown
        Me.Dn_Edit_Chp.BackgroundImage = My.Resources.Resources._328989
        Me.Dn_Edit_Chp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Dn_Edit_Chp.Controls.Add(Me.Dn_Mods)
        Me.Dn_Edit_Chp.Controls.Add(Me.Dn_Boxes)
        Me.Dn_Edit_Chp.Controls.Add(Me.Dn_Back)
        Me.Dn_Edit_Chp.Controls.Add(Me.Label18)
        Me.Dn_Edit_Chp.Location = New System.Drawing.Point(867, 8)
        Me.Dn_Edit_Chp.Name = Resources.GetText(2131590789)
        Me.Dn_Edit_Chp.Size = New System.Drawing.Size(144, 212)
        Me.Dn_Edit_Chp.TabIndex = 6
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.RosyBrown
        Me.Label18.Font = New System.Drawing.Font(Resources.GetText(2131587530), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.Linen
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Name = Resources.GetText(2131590792)
        Me.Label18.Size = New System.Drawing.Size(143, 17)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = Resources.GetText(2131590782)
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Dn_Edit_Par
        '
        Me.Dn_Edit_Par.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dn_Edit_Par.BackColor = System.Drawing.Color.RosyBrown
        Me.Dn_Edit_Par.BackgroundImage = My.Resources.Resources._328989
        Me.Dn_Edit_Par.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Dn_Edit_Par.Controls.Add(Me.Label17)
        Me.Dn_Edit_Par.Controls.Add(Me.qGoBtn)
        Me.Dn_Edit_Par.Controls.Add(Me.findL)
        Me.Dn_Edit_Par.Controls.Add(Me.nNext)
        Me.Dn_Edit_Par.Controls.Add(Me.remove_savedL)
        Me.Dn_Edit_Par.Controls.Add(Me.nPrev)
        Me.Dn_Edit_Par.Controls.Add(Me.clr_savedL)
        Me.Dn_Edit_Par.Controls.Add(Me.UpdateBtn)
        Me.Dn_Edit_Par.Controls.Add(Me.unpin)
        Me.Dn_Edit_Par.Controls.Add(Me.pinned)
        Me.Dn_Edit_Par.Controls.Add(Me.seedBtn)
        Me.Dn_Edit_Par.Location = New System.Drawing.Point(616, 8)
        Me.Dn_Edit_Par.Name = Resources.GetText(2131590764)
        Me.Dn_Edit_Par.Size = New System.Drawing.Size(244, 212)
        Me.Dn_Edit_Par.TabIndex = 5
        '
        'Label17
        '
        Me.Label17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.BackColor = System.Drawing.Color.RosyBrown
        Me.Label17.Font = New System.Drawing.Font(Resources.GetText(2131587530), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label17.ForeColor = System.Drawing.Color.Linen
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Name = Resources.GetText(2131590739)
        Me.Label17.Size = New System.Drawing.Size(244, 17)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = Resources.GetText(2131590721)
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BkTips_toolTip
        '
        Me.BkTips_toolTip.AutoPopDelay = 10000
        Me.BkTips_toolTip.InitialDelay = 1000
        Me.BkTips_toolTip.ReshowDelay = 100
        '
        'Panel18
        '
        Me.Panel18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel18.BackColor = System.Drawing.Color.Transparent
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel18.Controls.Add(Me.Browser_New)
        Me.Panel18.Location = New System.Drawing.Point(7, 266)
        Me.Panel18.Name = Resources.GetText(2131590712)
        Me.Panel18.Size = New System.Drawing.Size(1003, 408)
        Me.Panel18.TabIndex = 14
        '
        'RBForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = My.Resources.Resources._80912
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.Dn_Edit_Par)
        Me.Controls.Add(Me.Panel18)
        Me.Controls.Add(Me.Dn_Edit_Chp)
        Me.Controls.Add(Me.Dn_Edit_Bk)
        Me.Controls.Add(Me.Dn_Edit_Cat)
        Me.Controls.Add(Me.Dn_Panel_02)
        Me.Controls.Add(Me.Dn_Panel_01)
        Me.Controls.Add(Me.Dn_Status)
        Me.Controls.Add(Me.findW)
        Me.Controls.Add(Me.quickGo)
        Me.Controls.Add(Me.Button1)
        Me.DoubleBuffered = True
        Me.Icon = CType(formResources.GetObject(Resources.GetText(2131590703)), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(459, 420)
        Me.Name = Resources.GetText(2131590686)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = Resources.GetText(2131590669)
        Me.BrowserMenu.ResumeLayout(False)
        Me.Dn_Status.ResumeLayout(False)
        Me.Dn_Status.PerformLayout()
        Me.Dn_Panel_01.ResumeLayout(False)
        Me.Dn_Panel_01.PerformLayout()
        Me.Dn_Panel_02.ResumeLayout(False)
        Me.Dn_Panel_02.PerformLayout()
        Me.Dn_Edit_Cat.ResumeLayout(False)
        Me.Dn_Edit_Cat.PerformLayout()
        Me.Dn_Edit_Bk.ResumeLayout(False)
        Me.Dn_Edit_Bk.PerformLayout()
        Me.Dn_Edit_Chp.ResumeLayout(False)
        Me.Dn_Edit_Par.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
