Partial Class RBForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim formResources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RBForm))
        Me.inchide = New System.Windows.Forms.Button
        Me.afiseaza = New System.Windows.Forms.Button
        Me.cap = New System.Windows.Forms.ComboBox
        Me.ver1 = New System.Windows.Forms.TextBox
        Me.ver2 = New System.Windows.Forms.TextBox
        Me.SursaCpy = New System.Windows.Forms.ComboBox
        Me.PrevCap = New System.Windows.Forms.Button
        Me.NextCap = New System.Windows.Forms.Button
        Me.copiaza = New System.Windows.Forms.Button
        Me.D_L = New System.Windows.Forms.Label
        Me.C_L = New System.Windows.Forms.Label
        Me.O_L = New System.Windows.Forms.Label
        Me.T_L = New System.Windows.Forms.Label
        Me.Dn_Up_F = New System.Windows.Forms.Button
        Me.Dn_f = New System.Windows.Forms.Button
        Me.Referinta = New System.Windows.Forms.TextBox
        Me.ver = New System.Windows.Forms.TextBox
        Me.carte = New System.Windows.Forms.ComboBox
        Me.CMVers_l = New System.Windows.Forms.Label
        Me.Score_l = New System.Windows.Forms.Label
        Me.Search_l = New System.Windows.Forms.Label
        Me.Goto_l = New System.Windows.Forms.Label
        Me.FormaCpy = New System.Windows.Forms.CheckedListBox
        Me.RefCopy = New System.Windows.Forms.Label
        Me.VerseLM_l = New System.Windows.Forms.Label
        Me.Parables_l = New System.Windows.Forms.Label
        Me.fullSearch = New System.Windows.Forms.TextBox
        Me.caseCb = New System.Windows.Forms.CheckBox
        Me.wordsCb = New System.Windows.Forms.CheckBox
        Me.charsCb = New System.Windows.Forms.CheckBox
        Me.domeniul = New System.Windows.Forms.ComboBox
        Me.addall = New System.Windows.Forms.Button
        Me.extrage = New System.Windows.Forms.Button
        Me.view = New System.Windows.Forms.Button
        Me.salveaza = New System.Windows.Forms.Button
        Me.delall = New System.Windows.Forms.Button
        Me.BmkList = New System.Windows.Forms.ListBox
        Me.incarca = New System.Windows.Forms.Button
        Me.MoveUp = New System.Windows.Forms.Button
        Me.MoveDn = New System.Windows.Forms.Button
        Me.adauga = New System.Windows.Forms.Button
        Me.remove_savedL = New System.Windows.Forms.Button
        Me.traducere = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ajutor = New System.Windows.Forms.Button
        Me.RefSrc = New System.Windows.Forms.TextBox
        Me.cautare = New System.Windows.Forms.Button
        Me.Browser_New = New System.Windows.Forms.WebBrowser
        Me.BrowserMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Copy_B = New System.Windows.Forms.ToolStripMenuItem
        Me.Detach_B = New System.Windows.Forms.ToolStripMenuItem
        Me.Redock_B = New System.Windows.Forms.ToolStripMenuItem
        Me.Dn_Status = New System.Windows.Forms.StatusStrip
        Me.Dn_SLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.Dn_Progress = New System.Windows.Forms.ToolStripProgressBar
        Me.WebAddress = New System.Windows.Forms.ToolStripStatusLabel
        Me.forward = New System.Windows.Forms.Button
        Me.back = New System.Windows.Forms.Button
        Me.HistList = New System.Windows.Forms.ListBox
        Me.Dn_Panel_01 = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.note = New System.Windows.Forms.CheckBox
        Me.titluri = New System.Windows.Forms.CheckBox
        Me.paragrafe = New System.Windows.Forms.CheckBox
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
        'inchide
        '
        Me.inchide.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.inchide.BackColor = System.Drawing.SystemColors.Control
        Me.inchide.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.inchide.Location = New System.Drawing.Point(946, 228)
        Me.inchide.Name = Resources.GetText(2131588686)
        Me.inchide.Size = New System.Drawing.Size(65, 29)
        Me.inchide.TabIndex = 8
        Me.inchide.Text = Resources.GetText(2131588668)
        Me.inchide.UseVisualStyleBackColor = True
        '
        'afiseaza
        '
        Me.afiseaza.BackColor = System.Drawing.SystemColors.Control
        Me.afiseaza.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.afiseaza.Location = New System.Drawing.Point(31, 177)
        Me.afiseaza.Name = Resources.GetText(2131588649)
        Me.afiseaza.Size = New System.Drawing.Size(85, 29)
        Me.afiseaza.TabIndex = 8
        Me.afiseaza.Text = Resources.GetText(2131588638)
        Me.afiseaza.UseVisualStyleBackColor = True
        '
        'cap
        '
        Me.cap.Font = New System.Drawing.Font(Resources.GetText(2131589111), 8.25!, System.Drawing.FontStyle.Bold)
        Me.cap.FormattingEnabled = True
        Me.cap.Location = New System.Drawing.Point(7, 117)
        Me.cap.MaxDropDownItems = 15
        Me.cap.MaxLength = 3
        Me.cap.Name = Resources.GetText(2131589096)
        Me.cap.Size = New System.Drawing.Size(60, 21)
        Me.cap.TabIndex = 2
        '
        'ver1
        '
        Me.ver1.Location = New System.Drawing.Point(42, 76)
        Me.ver1.MaxLength = 3
        Me.ver1.Name = Resources.GetText(2131589074)
        Me.ver1.Size = New System.Drawing.Size(40, 20)
        Me.ver1.TabIndex = 1
        Me.ver1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ver2
        '
        Me.ver2.Location = New System.Drawing.Point(110, 76)
        Me.ver2.MaxLength = 3
        Me.ver2.Name = Resources.GetText(2131589063)
        Me.ver2.Size = New System.Drawing.Size(40, 20)
        Me.ver2.TabIndex = 2
        Me.ver2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SursaCpy
        '
        Me.SursaCpy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SursaCpy.FormattingEnabled = True
        Me.SursaCpy.Location = New System.Drawing.Point(5, 34)
        Me.SursaCpy.Name = Resources.GetText(2131589064)
        Me.SursaCpy.Size = New System.Drawing.Size(145, 21)
        Me.SursaCpy.TabIndex = 0
        '
        'PrevCap
        '
        Me.PrevCap.BackColor = System.Drawing.SystemColors.Control
        Me.PrevCap.Font = New System.Drawing.Font(Resources.GetText(2131589049), 12.0!)
        Me.PrevCap.Location = New System.Drawing.Point(6, 143)
        Me.PrevCap.Name = Resources.GetText(2131589015)
        Me.PrevCap.Size = New System.Drawing.Size(28, 28)
        Me.PrevCap.TabIndex = 4
        Me.PrevCap.Text = Resources.GetText(2131588997)
        Me.PrevCap.UseVisualStyleBackColor = True
        '
        'NextCap
        '
        Me.NextCap.BackColor = System.Drawing.SystemColors.Control
        Me.NextCap.Font = New System.Drawing.Font(Resources.GetText(2131589049), 12.0!)
        Me.NextCap.Location = New System.Drawing.Point(39, 143)
        Me.NextCap.Name = Resources.GetText(2131589004)
        Me.NextCap.Size = New System.Drawing.Size(28, 28)
        Me.NextCap.TabIndex = 5
        Me.NextCap.Text = Resources.GetText(2131588978)
        Me.NextCap.UseVisualStyleBackColor = True
        '
        'copiaza
        '
        Me.copiaza.BackColor = System.Drawing.SystemColors.Control
        Me.copiaza.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.copiaza.Location = New System.Drawing.Point(36, 176)
        Me.copiaza.Name = Resources.GetText(2131588965)
        Me.copiaza.Size = New System.Drawing.Size(85, 29)
        Me.copiaza.TabIndex = 4
        Me.copiaza.Text = Resources.GetText(2131588971)
        Me.copiaza.UseVisualStyleBackColor = True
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
        'Referinta
        '
        Me.Referinta.Location = New System.Drawing.Point(6, 36)
        Me.Referinta.MaxLength = 50
        Me.Referinta.Name = Resources.GetText(2131588271)
        Me.Referinta.Size = New System.Drawing.Size(132, 20)
        Me.Referinta.TabIndex = 0
        '
        'ver
        '
        Me.ver.Font = New System.Drawing.Font(Resources.GetText(2131589111), 8.25!, System.Drawing.FontStyle.Bold)
        Me.ver.Location = New System.Drawing.Point(80, 117)
        Me.ver.MaxLength = 3
        Me.ver.Name = Resources.GetText(2131588242)
        Me.ver.Size = New System.Drawing.Size(59, 20)
        Me.ver.TabIndex = 3
        Me.ver.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'carte
        '
        Me.carte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.carte.Font = New System.Drawing.Font(Resources.GetText(2131589111), 8.25!, System.Drawing.FontStyle.Bold)
        Me.carte.FormattingEnabled = True
        Me.carte.Location = New System.Drawing.Point(6, 77)
        Me.carte.MaxDropDownItems = 34
        Me.carte.Name = Resources.GetText(2131588228)
        Me.carte.Size = New System.Drawing.Size(132, 21)
        Me.carte.TabIndex = 1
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
        'FormaCpy
        '
        Me.FormaCpy.CheckOnClick = True
        Me.FormaCpy.FormattingEnabled = True
        Me.FormaCpy.Location = New System.Drawing.Point(5, 119)
        Me.FormaCpy.Name = Resources.GetText(2131588121)
        Me.FormaCpy.Size = New System.Drawing.Size(145, 49)
        Me.FormaCpy.TabIndex = 3
        '
        'RefCopy
        '
        Me.RefCopy.AutoSize = True
        Me.RefCopy.BackColor = System.Drawing.Color.Transparent
        Me.RefCopy.Font = New System.Drawing.Font(Resources.GetText(2131589111), 8.25!, System.Drawing.FontStyle.Bold)
        Me.RefCopy.Location = New System.Drawing.Point(5, 60)
        Me.RefCopy.Name = Resources.GetText(2131588110)
        Me.RefCopy.Size = New System.Drawing.Size(59, 13)
        Me.RefCopy.TabIndex = 7
        Me.RefCopy.Text = Resources.GetText(2131588326)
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
        'domeniul
        '
        Me.domeniul.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.domeniul.FormattingEnabled = True
        Me.domeniul.Location = New System.Drawing.Point(6, 76)
        Me.domeniul.Name = Resources.GetText(2131588369)
        Me.domeniul.Size = New System.Drawing.Size(137, 21)
        Me.domeniul.TabIndex = 1
        '
        'addall
        '
        Me.addall.BackColor = System.Drawing.SystemColors.Control
        Me.addall.Enabled = False
        Me.addall.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.addall.Location = New System.Drawing.Point(32, 176)
        Me.addall.Name = Resources.GetText(2131588358)
        Me.addall.Size = New System.Drawing.Size(85, 29)
        Me.addall.TabIndex = 5
        Me.addall.Text = Resources.GetText(2131587828)
        Me.addall.UseVisualStyleBackColor = True
        '
        'extrage
        '
        Me.extrage.BackColor = System.Drawing.SystemColors.Control
        Me.extrage.Enabled = False
        Me.extrage.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.extrage.Location = New System.Drawing.Point(164, 180)
        Me.extrage.Name = Resources.GetText(2131587815)
        Me.extrage.Size = New System.Drawing.Size(72, 24)
        Me.extrage.TabIndex = 6
        Me.extrage.Text = Resources.GetText(2131587816)
        Me.extrage.UseVisualStyleBackColor = True
        '
        'view
        '
        Me.view.BackColor = System.Drawing.SystemColors.Control
        Me.view.Enabled = False
        Me.view.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.view.Location = New System.Drawing.Point(164, 151)
        Me.view.Name = Resources.GetText(2131587803)
        Me.view.Size = New System.Drawing.Size(72, 24)
        Me.view.TabIndex = 3
        Me.view.Text = Resources.GetText(2131587784)
        Me.view.UseVisualStyleBackColor = True
        '
        'salveaza
        '
        Me.salveaza.BackColor = System.Drawing.SystemColors.Control
        Me.salveaza.Enabled = False
        Me.salveaza.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.salveaza.Location = New System.Drawing.Point(85, 151)
        Me.salveaza.Name = Resources.GetText(2131587745)
        Me.salveaza.Size = New System.Drawing.Size(72, 24)
        Me.salveaza.TabIndex = 2
        Me.salveaza.Text = Resources.GetText(2131587732)
        Me.salveaza.UseVisualStyleBackColor = True
        '
        'delall
        '
        Me.delall.BackColor = System.Drawing.SystemColors.Control
        Me.delall.Enabled = False
        Me.delall.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.delall.Location = New System.Drawing.Point(85, 180)
        Me.delall.Name = Resources.GetText(2131587715)
        Me.delall.Size = New System.Drawing.Size(72, 24)
        Me.delall.TabIndex = 5
        Me.delall.Text = Resources.GetText(2131587702)
        Me.delall.UseVisualStyleBackColor = True
        '
        'BmkList
        '
        Me.BmkList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BmkList.ColumnWidth = 99
        Me.BmkList.FormattingEnabled = True
        Me.BmkList.Location = New System.Drawing.Point(6, 21)
        Me.BmkList.MinimumSize = New System.Drawing.Size(202, 121)
        Me.BmkList.MultiColumn = True
        Me.BmkList.Name = Resources.GetText(2131587686)
        Me.BmkList.Size = New System.Drawing.Size(204, 121)
        Me.BmkList.TabIndex = 0
        '
        'incarca
        '
        Me.incarca.BackColor = System.Drawing.SystemColors.Control
        Me.incarca.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.incarca.Location = New System.Drawing.Point(6, 151)
        Me.incarca.Name = Resources.GetText(2131587668)
        Me.incarca.Size = New System.Drawing.Size(72, 24)
        Me.incarca.TabIndex = 1
        Me.incarca.Text = Resources.GetText(2131587674)
        Me.incarca.UseVisualStyleBackColor = True
        '
        'MoveUp
        '
        Me.MoveUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MoveUp.BackColor = System.Drawing.SystemColors.Control
        Me.MoveUp.Enabled = False
        Me.MoveUp.Font = New System.Drawing.Font(Resources.GetText(2131587633), 9.0!, System.Drawing.FontStyle.Bold)
        Me.MoveUp.Location = New System.Drawing.Point(215, 19)
        Me.MoveUp.Name = Resources.GetText(2131587617)
        Me.MoveUp.Size = New System.Drawing.Size(21, 25)
        Me.MoveUp.TabIndex = 7
        Me.MoveUp.Text = Resources.GetText(2131587604)
        Me.MoveUp.UseVisualStyleBackColor = True
        '
        'MoveDn
        '
        Me.MoveDn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MoveDn.BackColor = System.Drawing.SystemColors.Control
        Me.MoveDn.Enabled = False
        Me.MoveDn.Font = New System.Drawing.Font(Resources.GetText(2131587633), 9.0!, System.Drawing.FontStyle.Bold)
        Me.MoveDn.Location = New System.Drawing.Point(215, 116)
        Me.MoveDn.Name = Resources.GetText(2131587612)
        Me.MoveDn.Size = New System.Drawing.Size(21, 25)
        Me.MoveDn.TabIndex = 9
        Me.MoveDn.Text = Resources.GetText(2131587587)
        Me.MoveDn.UseVisualStyleBackColor = True
        '
        'adauga
        '
        Me.adauga.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.adauga.BackColor = System.Drawing.SystemColors.Control
        Me.adauga.Font = New System.Drawing.Font(Resources.GetText(2131587595), 9.75!, System.Drawing.FontStyle.Bold)
        Me.adauga.Location = New System.Drawing.Point(215, 67)
        Me.adauga.Name = Resources.GetText(2131588094)
        Me.adauga.Size = New System.Drawing.Size(21, 25)
        Me.adauga.TabIndex = 8
        Me.adauga.Text = Resources.GetText(2131588076)
        Me.adauga.UseVisualStyleBackColor = True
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
        'traducere
        '
        Me.traducere.Font = New System.Drawing.Font(Resources.GetText(2131589111), 9.0!, System.Drawing.FontStyle.Bold)
        Me.traducere.FormattingEnabled = True
        Me.traducere.ItemHeight = 15
        Me.traducere.Location = New System.Drawing.Point(6, 36)
        Me.traducere.Name = Resources.GetText(2131588020)
        Me.traducere.Size = New System.Drawing.Size(120, 64)
        Me.traducere.TabIndex = 0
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
        'ajutor
        '
        Me.ajutor.BackColor = System.Drawing.SystemColors.Control
        Me.ajutor.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.ajutor.Location = New System.Drawing.Point(23, 176)
        Me.ajutor.Name = Resources.GetText(2131587968)
        Me.ajutor.Size = New System.Drawing.Size(85, 29)
        Me.ajutor.TabIndex = 3
        Me.ajutor.Text = Resources.GetText(2131587957)
        Me.ajutor.UseVisualStyleBackColor = True
        '
        'RefSrc
        '
        Me.RefSrc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RefSrc.BackColor = System.Drawing.Color.Linen
        Me.RefSrc.Font = New System.Drawing.Font(Resources.GetText(2131588699), 14.25!, System.Drawing.FontStyle.Bold)
        Me.RefSrc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RefSrc.Location = New System.Drawing.Point(7, 228)
        Me.RefSrc.Name = Resources.GetText(2131587950)
        Me.RefSrc.ReadOnly = True
        Me.RefSrc.Size = New System.Drawing.Size(853, 30)
        Me.RefSrc.TabIndex = 1
        Me.RefSrc.TabStop = False
        Me.RefSrc.WordWrap = False
        '
        'cautare
        '
        Me.cautare.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cautare.BackColor = System.Drawing.SystemColors.Control
        Me.cautare.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.cautare.Location = New System.Drawing.Point(867, 228)
        Me.cautare.Name = Resources.GetText(2131587934)
        Me.cautare.Size = New System.Drawing.Size(70, 29)
        Me.cautare.TabIndex = 7
        Me.cautare.Text = Resources.GetText(2131587917)
        Me.cautare.UseVisualStyleBackColor = True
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
        Me.Dn_Status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Dn_SLabel, Me.Dn_Progress, Me.WebAddress})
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
        'WebAddress
        '
        Me.WebAddress.IsLink = True
        Me.WebAddress.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.WebAddress.Name = Resources.GetText(2131587147)
        Me.WebAddress.Size = New System.Drawing.Size(133, 17)
        Me.WebAddress.Text = Resources.GetText(2131587130)
        Me.WebAddress.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'forward
        '
        Me.forward.BackColor = System.Drawing.SystemColors.Control
        Me.forward.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.forward.Location = New System.Drawing.Point(72, 176)
        Me.forward.Name = Resources.GetText(2131587098)
        Me.forward.Size = New System.Drawing.Size(62, 26)
        Me.forward.TabIndex = 2
        Me.forward.Text = Resources.GetText(2131587080)
        Me.forward.UseVisualStyleBackColor = True
        '
        'back
        '
        Me.back.BackColor = System.Drawing.SystemColors.Control
        Me.back.Font = New System.Drawing.Font(Resources.GetText(2131588699), 9.0!, System.Drawing.FontStyle.Bold)
        Me.back.Location = New System.Drawing.Point(8, 177)
        Me.back.Name = Resources.GetText(2131587582)
        Me.back.Size = New System.Drawing.Size(60, 26)
        Me.back.TabIndex = 1
        Me.back.Text = Resources.GetText(2131587555)
        Me.back.UseVisualStyleBackColor = True
        '
        'HistList
        '
        Me.HistList.FormattingEnabled = True
        Me.HistList.HorizontalScrollbar = True
        Me.HistList.Location = New System.Drawing.Point(8, 21)
        Me.HistList.Name = Resources.GetText(2131587542)
        Me.HistList.Size = New System.Drawing.Size(126, 147)
        Me.HistList.TabIndex = 0
        '
        'Dn_Panel_01
        '
        Me.Dn_Panel_01.BackColor = System.Drawing.Color.RosyBrown
        Me.Dn_Panel_01.BackgroundImage = My.Resources.Resources._328989
        Me.Dn_Panel_01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Dn_Panel_01.Controls.Add(Me.Label1)
        Me.Dn_Panel_01.Controls.Add(Me.traducere)
        Me.Dn_Panel_01.Controls.Add(Me.ajutor)
        Me.Dn_Panel_01.Controls.Add(Me.Label19)
        Me.Dn_Panel_01.Controls.Add(Me.note)
        Me.Dn_Panel_01.Controls.Add(Me.titluri)
        Me.Dn_Panel_01.Controls.Add(Me.paragrafe)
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
        'note
        '
        Me.note.AutoSize = True
        Me.note.BackColor = System.Drawing.Color.Transparent
        Me.note.Location = New System.Drawing.Point(6, 152)
        Me.note.Name = Resources.GetText(2131587485)
        Me.note.Size = New System.Drawing.Size(97, 17)
        Me.note.TabIndex = 2
        Me.note.Text = Resources.GetText(2131587462)
        Me.note.UseVisualStyleBackColor = False
        '
        'titluri
        '
        Me.titluri.AutoSize = True
        Me.titluri.BackColor = System.Drawing.Color.Transparent
        Me.titluri.Location = New System.Drawing.Point(6, 129)
        Me.titluri.Name = Resources.GetText(2131587453)
        Me.titluri.Size = New System.Drawing.Size(96, 17)
        Me.titluri.TabIndex = 2
        Me.titluri.Text = Resources.GetText(2131587427)
        Me.titluri.UseVisualStyleBackColor = False
        '
        'paragrafe
        '
        Me.paragrafe.AutoSize = True
        Me.paragrafe.BackColor = System.Drawing.Color.Transparent
        Me.paragrafe.Location = New System.Drawing.Point(6, 106)
        Me.paragrafe.Name = Resources.GetText(2131587419)
        Me.paragrafe.Size = New System.Drawing.Size(122, 17)
        Me.paragrafe.TabIndex = 2
        Me.paragrafe.Text = Resources.GetText(2131587403)
        Me.paragrafe.UseVisualStyleBackColor = False
        '
        'Dn_Panel_02
        '
        Me.Dn_Panel_02.BackColor = System.Drawing.Color.RosyBrown
        Me.Dn_Panel_02.BackgroundImage = My.Resources.Resources._328989
        Me.Dn_Panel_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Dn_Panel_02.Controls.Add(Me.D_L)
        Me.Dn_Panel_02.Controls.Add(Me.T_L)
        Me.Dn_Panel_02.Controls.Add(Me.C_L)
        Me.Dn_Panel_02.Controls.Add(Me.cap)
        Me.Dn_Panel_02.Controls.Add(Me.O_L)
        Me.Dn_Panel_02.Controls.Add(Me.NextCap)
        Me.Dn_Panel_02.Controls.Add(Me.PrevCap)
        Me.Dn_Panel_02.Controls.Add(Me.Dn_Up_F)
        Me.Dn_Panel_02.Controls.Add(Me.afiseaza)
        Me.Dn_Panel_02.Controls.Add(Me.Dn_f)
        Me.Dn_Panel_02.Controls.Add(Me.carte)
        Me.Dn_Panel_02.Controls.Add(Me.Referinta)
        Me.Dn_Panel_02.Controls.Add(Me.ver)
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
        Me.Dn_Edit_Cat.Controls.Add(Me.addall)
        Me.Dn_Edit_Cat.Controls.Add(Me.domeniul)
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
        Me.Dn_Edit_Bk.Controls.Add(Me.SursaCpy)
        Me.Dn_Edit_Bk.Controls.Add(Me.Score_l)
        Me.Dn_Edit_Bk.Controls.Add(Me.copiaza)
        Me.Dn_Edit_Bk.Controls.Add(Me.Search_l)
        Me.Dn_Edit_Bk.Controls.Add(Me.ver2)
        Me.Dn_Edit_Bk.Controls.Add(Me.Goto_l)
        Me.Dn_Edit_Bk.Controls.Add(Me.ver1)
        Me.Dn_Edit_Bk.Controls.Add(Me.FormaCpy)
        Me.Dn_Edit_Bk.Controls.Add(Me.RefCopy)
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
        Me.Dn_Edit_Chp.Controls.Add(Me.forward)
        Me.Dn_Edit_Chp.Controls.Add(Me.HistList)
        Me.Dn_Edit_Chp.Controls.Add(Me.back)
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
        Me.Dn_Edit_Par.Controls.Add(Me.extrage)
        Me.Dn_Edit_Par.Controls.Add(Me.BmkList)
        Me.Dn_Edit_Par.Controls.Add(Me.view)
        Me.Dn_Edit_Par.Controls.Add(Me.remove_savedL)
        Me.Dn_Edit_Par.Controls.Add(Me.salveaza)
        Me.Dn_Edit_Par.Controls.Add(Me.adauga)
        Me.Dn_Edit_Par.Controls.Add(Me.delall)
        Me.Dn_Edit_Par.Controls.Add(Me.MoveDn)
        Me.Dn_Edit_Par.Controls.Add(Me.MoveUp)
        Me.Dn_Edit_Par.Controls.Add(Me.incarca)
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
        Me.Controls.Add(Me.RefSrc)
        Me.Controls.Add(Me.cautare)
        Me.Controls.Add(Me.inchide)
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
