<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Player", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Earth (11 points)")
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Eternity (20 points)")
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("MMMMMMMOOOOOO (200 points)")
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Score chart", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("1. John (156 points)")
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("2. Samantha (140 points)")
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("3. Terence (102 points)")
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("4. David (20 points) test testtest test test")
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("5.")
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("6.")
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("7.")
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("8.")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Main))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.ComboBox_MaxPlayers = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox_TimeTurn = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label_Donate = New System.Windows.Forms.Label()
        Me.PB_Donate = New System.Windows.Forms.PictureBox()
        Me.CK_NewVersion = New System.Windows.Forms.CheckBox()
        Me.ListView_Words = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Button_NewGame = New System.Windows.Forms.Button()
        Me.ImageList_Numers1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList_Numers2 = New System.Windows.Forms.ImageList(Me.components)
        Me.PB_Timer_Sec1 = New System.Windows.Forms.PictureBox()
        Me.PB_Timer_Sec2 = New System.Windows.Forms.PictureBox()
        Me.PB_Timer_Min = New System.Windows.Forms.PictureBox()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.Label_Player = New System.Windows.Forms.Label()
        Me.PB_Add_Word = New System.Windows.Forms.PictureBox()
        Me.PB_Del_Word = New System.Windows.Forms.PictureBox()
        Me.ListView_Score = New System.Windows.Forms.ListView()
        Me.CMS_Score = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSM_RenamePlayer = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button_EndTurn = New System.Windows.Forms.Button()
        Me.ImageList_Letters = New System.Windows.Forms.ImageList(Me.components)
        Me.Button_Score_Points = New System.Windows.Forms.Button()
        Me.ImageList_Letters_Sel = New System.Windows.Forms.ImageList(Me.components)
        Me.PB_Empty_Box_y20 = New System.Windows.Forms.PictureBox()
        Me.Label_Status = New System.Windows.Forms.Label()
        Me.Button_Add_Word = New System.Windows.Forms.Button()
        Me.Button_Del_Word = New System.Windows.Forms.Button()
        Me.Timer_Turn = New System.Windows.Forms.Timer(Me.components)
        Me.CMS_FullImage = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Timer_WaitTurn = New System.Windows.Forms.Timer(Me.components)
        Me.PB_Empty_Box_y50 = New System.Windows.Forms.PictureBox()
        Me.WebBrowser_Stats = New System.Windows.Forms.WebBrowser()
        Me.TextBox_Rename = New System.Windows.Forms.TextBox()
        Me.PictureBox_Rename = New System.Windows.Forms.PictureBox()
        Me.Timer_Blink = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Close = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Update = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PB_Donate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Timer_Sec1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Timer_Sec2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Timer_Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Add_Word, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Del_Word, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMS_Score.SuspendLayout()
        CType(Me.PB_Empty_Box_y20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Empty_Box_y50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Rename, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(10, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(66, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(122, 12)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Location = New System.Drawing.Point(178, 12)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox4.TabIndex = 3
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Location = New System.Drawing.Point(234, 12)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox5.TabIndex = 4
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox6.Location = New System.Drawing.Point(234, 68)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox6.TabIndex = 9
        Me.PictureBox6.TabStop = False
        Me.PictureBox6.Visible = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.Location = New System.Drawing.Point(178, 68)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox7.TabIndex = 8
        Me.PictureBox7.TabStop = False
        Me.PictureBox7.Visible = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox8.Location = New System.Drawing.Point(122, 68)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox8.TabIndex = 7
        Me.PictureBox8.TabStop = False
        Me.PictureBox8.Visible = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox9.Location = New System.Drawing.Point(66, 68)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox9.TabIndex = 6
        Me.PictureBox9.TabStop = False
        Me.PictureBox9.Visible = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox10.Location = New System.Drawing.Point(10, 68)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox10.TabIndex = 5
        Me.PictureBox10.TabStop = False
        Me.PictureBox10.Visible = False
        '
        'PictureBox11
        '
        Me.PictureBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox11.Location = New System.Drawing.Point(234, 124)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox11.TabIndex = 14
        Me.PictureBox11.TabStop = False
        Me.PictureBox11.Visible = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox12.Location = New System.Drawing.Point(178, 124)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox12.TabIndex = 13
        Me.PictureBox12.TabStop = False
        Me.PictureBox12.Visible = False
        '
        'PictureBox13
        '
        Me.PictureBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox13.Location = New System.Drawing.Point(122, 124)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox13.TabIndex = 12
        Me.PictureBox13.TabStop = False
        Me.PictureBox13.Visible = False
        '
        'PictureBox14
        '
        Me.PictureBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox14.Location = New System.Drawing.Point(66, 124)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox14.TabIndex = 11
        Me.PictureBox14.TabStop = False
        Me.PictureBox14.Visible = False
        '
        'PictureBox15
        '
        Me.PictureBox15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox15.Location = New System.Drawing.Point(10, 124)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox15.TabIndex = 10
        Me.PictureBox15.TabStop = False
        Me.PictureBox15.Visible = False
        '
        'PictureBox16
        '
        Me.PictureBox16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox16.Location = New System.Drawing.Point(234, 180)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox16.TabIndex = 19
        Me.PictureBox16.TabStop = False
        Me.PictureBox16.Visible = False
        '
        'PictureBox17
        '
        Me.PictureBox17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox17.Location = New System.Drawing.Point(178, 180)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox17.TabIndex = 18
        Me.PictureBox17.TabStop = False
        Me.PictureBox17.Visible = False
        '
        'PictureBox18
        '
        Me.PictureBox18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox18.Location = New System.Drawing.Point(122, 180)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox18.TabIndex = 17
        Me.PictureBox18.TabStop = False
        Me.PictureBox18.Visible = False
        '
        'PictureBox19
        '
        Me.PictureBox19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox19.Location = New System.Drawing.Point(66, 180)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox19.TabIndex = 16
        Me.PictureBox19.TabStop = False
        Me.PictureBox19.Visible = False
        '
        'PictureBox20
        '
        Me.PictureBox20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox20.Location = New System.Drawing.Point(10, 180)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox20.TabIndex = 15
        Me.PictureBox20.TabStop = False
        Me.PictureBox20.Visible = False
        '
        'PictureBox21
        '
        Me.PictureBox21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox21.Location = New System.Drawing.Point(234, 236)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox21.TabIndex = 24
        Me.PictureBox21.TabStop = False
        Me.PictureBox21.Visible = False
        '
        'PictureBox22
        '
        Me.PictureBox22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox22.Location = New System.Drawing.Point(178, 236)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox22.TabIndex = 23
        Me.PictureBox22.TabStop = False
        Me.PictureBox22.Visible = False
        '
        'PictureBox23
        '
        Me.PictureBox23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox23.Location = New System.Drawing.Point(122, 236)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox23.TabIndex = 22
        Me.PictureBox23.TabStop = False
        Me.PictureBox23.Visible = False
        '
        'PictureBox24
        '
        Me.PictureBox24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox24.Location = New System.Drawing.Point(66, 236)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox24.TabIndex = 21
        Me.PictureBox24.TabStop = False
        Me.PictureBox24.Visible = False
        '
        'PictureBox25
        '
        Me.PictureBox25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox25.Location = New System.Drawing.Point(10, 236)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox25.TabIndex = 20
        Me.PictureBox25.TabStop = False
        Me.PictureBox25.Visible = False
        '
        'ComboBox_MaxPlayers
        '
        Me.ComboBox_MaxPlayers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_MaxPlayers.FormattingEnabled = True
        Me.ComboBox_MaxPlayers.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBox_MaxPlayers.Location = New System.Drawing.Point(97, 14)
        Me.ComboBox_MaxPlayers.Name = "ComboBox_MaxPlayers"
        Me.ComboBox_MaxPlayers.Size = New System.Drawing.Size(43, 21)
        Me.ComboBox_MaxPlayers.TabIndex = 25
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Numer of players"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(146, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Turn time"
        '
        'ComboBox_TimeTurn
        '
        Me.ComboBox_TimeTurn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_TimeTurn.FormattingEnabled = True
        Me.ComboBox_TimeTurn.Items.AddRange(New Object() {"1 minute", "2 minutes", "3 minutes", "4 minutes", "5 minutes"})
        Me.ComboBox_TimeTurn.Location = New System.Drawing.Point(201, 14)
        Me.ComboBox_TimeTurn.Name = "ComboBox_TimeTurn"
        Me.ComboBox_TimeTurn.Size = New System.Drawing.Size(72, 21)
        Me.ComboBox_TimeTurn.TabIndex = 28
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label_Donate)
        Me.GroupBox1.Controls.Add(Me.PB_Donate)
        Me.GroupBox1.Controls.Add(Me.CK_NewVersion)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ComboBox_TimeTurn)
        Me.GroupBox1.Controls.Add(Me.ComboBox_MaxPlayers)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(297, 305)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(377, 73)
        Me.GroupBox1.TabIndex = 29
        Me.GroupBox1.TabStop = False
        '
        'Label_Donate
        '
        Me.Label_Donate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Donate.AutoSize = True
        Me.Label_Donate.BackColor = System.Drawing.Color.Transparent
        Me.Label_Donate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_Donate.ForeColor = System.Drawing.Color.Black
        Me.Label_Donate.Location = New System.Drawing.Point(282, 52)
        Me.Label_Donate.Name = "Label_Donate"
        Me.Label_Donate.Size = New System.Drawing.Size(88, 13)
        Me.Label_Donate.TabIndex = 109
        Me.Label_Donate.Text = "Donate && register"
        '
        'PB_Donate
        '
        Me.PB_Donate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PB_Donate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB_Donate.Image = CType(resources.GetObject("PB_Donate.Image"), System.Drawing.Image)
        Me.PB_Donate.Location = New System.Drawing.Point(282, 14)
        Me.PB_Donate.Name = "PB_Donate"
        Me.PB_Donate.Size = New System.Drawing.Size(88, 35)
        Me.PB_Donate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PB_Donate.TabIndex = 67
        Me.PB_Donate.TabStop = False
        '
        'CK_NewVersion
        '
        Me.CK_NewVersion.AutoSize = True
        Me.CK_NewVersion.Location = New System.Drawing.Point(10, 48)
        Me.CK_NewVersion.Name = "CK_NewVersion"
        Me.CK_NewVersion.Size = New System.Drawing.Size(175, 17)
        Me.CK_NewVersion.TabIndex = 29
        Me.CK_NewVersion.Text = "Check for new software version"
        Me.CK_NewVersion.UseVisualStyleBackColor = True
        '
        'ListView_Words
        '
        Me.ListView_Words.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        ListViewGroup1.Header = "Player"
        ListViewGroup1.Name = "ListViewGroup_Words"
        Me.ListView_Words.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1})
        ListViewItem1.Group = ListViewGroup1
        ListViewItem2.Group = ListViewGroup1
        ListViewItem3.Group = ListViewGroup1
        Me.ListView_Words.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4})
        Me.ListView_Words.Location = New System.Drawing.Point(297, 63)
        Me.ListView_Words.Name = "ListView_Words"
        Me.ListView_Words.Size = New System.Drawing.Size(206, 197)
        Me.ListView_Words.TabIndex = 31
        Me.ListView_Words.UseCompatibleStateImageBehavior = False
        Me.ListView_Words.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Words found"
        Me.ColumnHeader1.Width = 182
        '
        'Button_NewGame
        '
        Me.Button_NewGame.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_NewGame.Location = New System.Drawing.Point(297, 267)
        Me.Button_NewGame.Name = "Button_NewGame"
        Me.Button_NewGame.Size = New System.Drawing.Size(169, 36)
        Me.Button_NewGame.TabIndex = 32
        Me.Button_NewGame.Text = "START A NEW GAME"
        Me.Button_NewGame.UseVisualStyleBackColor = True
        '
        'ImageList_Numers1
        '
        Me.ImageList_Numers1.ImageStream = CType(resources.GetObject("ImageList_Numers1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Numers1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_Numers1.Images.SetKeyName(0, "Number__0.png")
        Me.ImageList_Numers1.Images.SetKeyName(1, "Number__1.png")
        Me.ImageList_Numers1.Images.SetKeyName(2, "Number__2.png")
        Me.ImageList_Numers1.Images.SetKeyName(3, "Number__3.png")
        Me.ImageList_Numers1.Images.SetKeyName(4, "Number__4.png")
        Me.ImageList_Numers1.Images.SetKeyName(5, "Number__5.png")
        Me.ImageList_Numers1.Images.SetKeyName(6, "Number__6.png")
        Me.ImageList_Numers1.Images.SetKeyName(7, "Number__7.png")
        Me.ImageList_Numers1.Images.SetKeyName(8, "Number__8.png")
        Me.ImageList_Numers1.Images.SetKeyName(9, "Number__9.png")
        '
        'ImageList_Numers2
        '
        Me.ImageList_Numers2.ImageStream = CType(resources.GetObject("ImageList_Numers2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Numers2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_Numers2.Images.SetKeyName(0, "Number2__0.png")
        Me.ImageList_Numers2.Images.SetKeyName(1, "Number2__1.png")
        Me.ImageList_Numers2.Images.SetKeyName(2, "Number2__2.png")
        Me.ImageList_Numers2.Images.SetKeyName(3, "Number2__3.png")
        Me.ImageList_Numers2.Images.SetKeyName(4, "Number2__4.png")
        Me.ImageList_Numers2.Images.SetKeyName(5, "Number2__5.png")
        Me.ImageList_Numers2.Images.SetKeyName(6, "Number2__6.png")
        Me.ImageList_Numers2.Images.SetKeyName(7, "Number2__7.png")
        Me.ImageList_Numers2.Images.SetKeyName(8, "Number2__8.png")
        Me.ImageList_Numers2.Images.SetKeyName(9, "Number2__9.png")
        '
        'PB_Timer_Sec1
        '
        Me.PB_Timer_Sec1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB_Timer_Sec1.Location = New System.Drawing.Point(570, 8)
        Me.PB_Timer_Sec1.Name = "PB_Timer_Sec1"
        Me.PB_Timer_Sec1.Size = New System.Drawing.Size(50, 50)
        Me.PB_Timer_Sec1.TabIndex = 33
        Me.PB_Timer_Sec1.TabStop = False
        '
        'PB_Timer_Sec2
        '
        Me.PB_Timer_Sec2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB_Timer_Sec2.Location = New System.Drawing.Point(622, 8)
        Me.PB_Timer_Sec2.Name = "PB_Timer_Sec2"
        Me.PB_Timer_Sec2.Size = New System.Drawing.Size(50, 50)
        Me.PB_Timer_Sec2.TabIndex = 34
        Me.PB_Timer_Sec2.TabStop = False
        '
        'PB_Timer_Min
        '
        Me.PB_Timer_Min.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB_Timer_Min.Location = New System.Drawing.Point(504, 8)
        Me.PB_Timer_Min.Name = "PB_Timer_Min"
        Me.PB_Timer_Min.Size = New System.Drawing.Size(50, 50)
        Me.PB_Timer_Min.TabIndex = 35
        Me.PB_Timer_Min.TabStop = False
        '
        'PictureBox29
        '
        Me.PictureBox29.BackColor = System.Drawing.Color.Black
        Me.PictureBox29.Location = New System.Drawing.Point(559, 20)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(6, 6)
        Me.PictureBox29.TabIndex = 36
        Me.PictureBox29.TabStop = False
        '
        'PictureBox30
        '
        Me.PictureBox30.BackColor = System.Drawing.Color.Black
        Me.PictureBox30.Location = New System.Drawing.Point(559, 41)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(6, 6)
        Me.PictureBox30.TabIndex = 37
        Me.PictureBox30.TabStop = False
        '
        'Label_Player
        '
        Me.Label_Player.AutoSize = True
        Me.Label_Player.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Player.Location = New System.Drawing.Point(299, 21)
        Me.Label_Player.Name = "Label_Player"
        Me.Label_Player.Size = New System.Drawing.Size(80, 24)
        Me.Label_Player.TabIndex = 38
        Me.Label_Player.Text = "Player: "
        '
        'PB_Add_Word
        '
        Me.PB_Add_Word.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB_Add_Word.Image = CType(resources.GetObject("PB_Add_Word.Image"), System.Drawing.Image)
        Me.PB_Add_Word.Location = New System.Drawing.Point(103, 318)
        Me.PB_Add_Word.Name = "PB_Add_Word"
        Me.PB_Add_Word.Size = New System.Drawing.Size(35, 35)
        Me.PB_Add_Word.TabIndex = 39
        Me.PB_Add_Word.TabStop = False
        Me.PB_Add_Word.Tag = "ADD"
        '
        'PB_Del_Word
        '
        Me.PB_Del_Word.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB_Del_Word.Image = CType(resources.GetObject("PB_Del_Word.Image"), System.Drawing.Image)
        Me.PB_Del_Word.Location = New System.Drawing.Point(250, 318)
        Me.PB_Del_Word.Name = "PB_Del_Word"
        Me.PB_Del_Word.Size = New System.Drawing.Size(35, 35)
        Me.PB_Del_Word.TabIndex = 40
        Me.PB_Del_Word.TabStop = False
        Me.PB_Del_Word.Tag = "DEL"
        '
        'ListView_Score
        '
        ListViewGroup2.Header = "Score chart"
        ListViewGroup2.Name = "ListViewGroup_Score"
        Me.ListView_Score.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup2})
        ListViewItem5.Group = ListViewGroup2
        ListViewItem6.Group = ListViewGroup2
        ListViewItem7.Group = ListViewGroup2
        ListViewItem8.Group = ListViewGroup2
        ListViewItem9.Group = ListViewGroup2
        ListViewItem10.Group = ListViewGroup2
        ListViewItem11.Group = ListViewGroup2
        ListViewItem12.Group = ListViewGroup2
        Me.ListView_Score.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12})
        Me.ListView_Score.Location = New System.Drawing.Point(509, 63)
        Me.ListView_Score.Name = "ListView_Score"
        Me.ListView_Score.Size = New System.Drawing.Size(165, 171)
        Me.ListView_Score.TabIndex = 41
        Me.ListView_Score.UseCompatibleStateImageBehavior = False
        Me.ListView_Score.View = System.Windows.Forms.View.SmallIcon
        '
        'CMS_Score
        '
        Me.CMS_Score.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM_RenamePlayer})
        Me.CMS_Score.Name = "CMS_Score"
        Me.CMS_Score.Size = New System.Drawing.Size(153, 26)
        '
        'TSM_RenamePlayer
        '
        Me.TSM_RenamePlayer.Name = "TSM_RenamePlayer"
        Me.TSM_RenamePlayer.Size = New System.Drawing.Size(152, 22)
        Me.TSM_RenamePlayer.Text = "Rename player"
        '
        'Button_EndTurn
        '
        Me.Button_EndTurn.Enabled = False
        Me.Button_EndTurn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_EndTurn.Location = New System.Drawing.Point(472, 267)
        Me.Button_EndTurn.Name = "Button_EndTurn"
        Me.Button_EndTurn.Size = New System.Drawing.Size(202, 36)
        Me.Button_EndTurn.TabIndex = 42
        Me.Button_EndTurn.Text = "End turn, pass to next player"
        Me.Button_EndTurn.UseVisualStyleBackColor = True
        '
        'ImageList_Letters
        '
        Me.ImageList_Letters.ImageStream = CType(resources.GetObject("ImageList_Letters.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Letters.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_Letters.Images.SetKeyName(0, "A")
        Me.ImageList_Letters.Images.SetKeyName(1, "B")
        Me.ImageList_Letters.Images.SetKeyName(2, "C")
        Me.ImageList_Letters.Images.SetKeyName(3, "D")
        Me.ImageList_Letters.Images.SetKeyName(4, "E")
        Me.ImageList_Letters.Images.SetKeyName(5, "F")
        Me.ImageList_Letters.Images.SetKeyName(6, "G")
        Me.ImageList_Letters.Images.SetKeyName(7, "H")
        Me.ImageList_Letters.Images.SetKeyName(8, "I")
        Me.ImageList_Letters.Images.SetKeyName(9, "J")
        Me.ImageList_Letters.Images.SetKeyName(10, "K")
        Me.ImageList_Letters.Images.SetKeyName(11, "L")
        Me.ImageList_Letters.Images.SetKeyName(12, "M")
        Me.ImageList_Letters.Images.SetKeyName(13, "N")
        Me.ImageList_Letters.Images.SetKeyName(14, "O")
        Me.ImageList_Letters.Images.SetKeyName(15, "P")
        Me.ImageList_Letters.Images.SetKeyName(16, "Q")
        Me.ImageList_Letters.Images.SetKeyName(17, "R")
        Me.ImageList_Letters.Images.SetKeyName(18, "S")
        Me.ImageList_Letters.Images.SetKeyName(19, "T")
        Me.ImageList_Letters.Images.SetKeyName(20, "U")
        Me.ImageList_Letters.Images.SetKeyName(21, "V")
        Me.ImageList_Letters.Images.SetKeyName(22, "W")
        Me.ImageList_Letters.Images.SetKeyName(23, "X")
        Me.ImageList_Letters.Images.SetKeyName(24, "Y")
        Me.ImageList_Letters.Images.SetKeyName(25, "Z")
        '
        'Button_Score_Points
        '
        Me.Button_Score_Points.Location = New System.Drawing.Point(509, 238)
        Me.Button_Score_Points.Name = "Button_Score_Points"
        Me.Button_Score_Points.Size = New System.Drawing.Size(165, 23)
        Me.Button_Score_Points.TabIndex = 43
        Me.Button_Score_Points.Text = "Game && score points help"
        Me.Button_Score_Points.UseVisualStyleBackColor = True
        '
        'ImageList_Letters_Sel
        '
        Me.ImageList_Letters_Sel.ImageStream = CType(resources.GetObject("ImageList_Letters_Sel.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Letters_Sel.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_Letters_Sel.Images.SetKeyName(0, "Letter_sA.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(1, "Letter_sB.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(2, "Letter_sC.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(3, "Letter_sD.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(4, "Letter_sE.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(5, "Letter_sF.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(6, "Letter_sG.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(7, "Letter_sH.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(8, "Letter_sI.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(9, "Letter_sJ.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(10, "Letter_sK.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(11, "Letter_sL.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(12, "Letter_sM.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(13, "Letter_sN.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(14, "Letter_sO.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(15, "Letter_sP.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(16, "Letter_sQ.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(17, "Letter_sR.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(18, "Letter_sS.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(19, "Letter_sT.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(20, "Letter_sU.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(21, "Letter_sV.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(22, "Letter_sW.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(23, "Letter_sX.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(24, "Letter_sY.png")
        Me.ImageList_Letters_Sel.Images.SetKeyName(25, "Letter_sZ.png")
        '
        'PB_Empty_Box_y20
        '
        Me.PB_Empty_Box_y20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB_Empty_Box_y20.Image = CType(resources.GetObject("PB_Empty_Box_y20.Image"), System.Drawing.Image)
        Me.PB_Empty_Box_y20.Location = New System.Drawing.Point(10, 292)
        Me.PB_Empty_Box_y20.Name = "PB_Empty_Box_y20"
        Me.PB_Empty_Box_y20.Size = New System.Drawing.Size(20, 20)
        Me.PB_Empty_Box_y20.TabIndex = 44
        Me.PB_Empty_Box_y20.TabStop = False
        Me.PB_Empty_Box_y20.Visible = False
        '
        'Label_Status
        '
        Me.Label_Status.AutoSize = True
        Me.Label_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Status.Location = New System.Drawing.Point(7, 360)
        Me.Label_Status.Name = "Label_Status"
        Me.Label_Status.Size = New System.Drawing.Size(278, 16)
        Me.Label_Status.TabIndex = 46
        Me.Label_Status.Text = "The word should have at least 4 letters!"
        Me.Label_Status.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button_Add_Word
        '
        Me.Button_Add_Word.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Add_Word.Location = New System.Drawing.Point(10, 326)
        Me.Button_Add_Word.Name = "Button_Add_Word"
        Me.Button_Add_Word.Size = New System.Drawing.Size(91, 23)
        Me.Button_Add_Word.TabIndex = 47
        Me.Button_Add_Word.Tag = "ADD"
        Me.Button_Add_Word.Text = "Confirm Word"
        Me.Button_Add_Word.UseVisualStyleBackColor = True
        '
        'Button_Del_Word
        '
        Me.Button_Del_Word.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Del_Word.Location = New System.Drawing.Point(153, 326)
        Me.Button_Del_Word.Name = "Button_Del_Word"
        Me.Button_Del_Word.Size = New System.Drawing.Size(91, 23)
        Me.Button_Del_Word.TabIndex = 48
        Me.Button_Del_Word.Tag = "DEL"
        Me.Button_Del_Word.Text = "Delete Word"
        Me.Button_Del_Word.UseVisualStyleBackColor = True
        '
        'Timer_Turn
        '
        Me.Timer_Turn.Interval = 1000
        '
        'CMS_FullImage
        '
        Me.CMS_FullImage.Name = "CMS_FullImage"
        Me.CMS_FullImage.Size = New System.Drawing.Size(61, 4)
        '
        'Timer_WaitTurn
        '
        Me.Timer_WaitTurn.Interval = 1000
        '
        'PB_Empty_Box_y50
        '
        Me.PB_Empty_Box_y50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB_Empty_Box_y50.Image = CType(resources.GetObject("PB_Empty_Box_y50.Image"), System.Drawing.Image)
        Me.PB_Empty_Box_y50.Location = New System.Drawing.Point(36, 270)
        Me.PB_Empty_Box_y50.Name = "PB_Empty_Box_y50"
        Me.PB_Empty_Box_y50.Size = New System.Drawing.Size(50, 50)
        Me.PB_Empty_Box_y50.TabIndex = 49
        Me.PB_Empty_Box_y50.TabStop = False
        Me.PB_Empty_Box_y50.Visible = False
        '
        'WebBrowser_Stats
        '
        Me.WebBrowser_Stats.Location = New System.Drawing.Point(78, 291)
        Me.WebBrowser_Stats.Margin = New System.Windows.Forms.Padding(0)
        Me.WebBrowser_Stats.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser_Stats.Name = "WebBrowser_Stats"
        Me.WebBrowser_Stats.ScriptErrorsSuppressed = True
        Me.WebBrowser_Stats.ScrollBarsEnabled = False
        Me.WebBrowser_Stats.Size = New System.Drawing.Size(48, 21)
        Me.WebBrowser_Stats.TabIndex = 107
        Me.WebBrowser_Stats.Visible = False
        '
        'TextBox_Rename
        '
        Me.TextBox_Rename.Location = New System.Drawing.Point(509, 236)
        Me.TextBox_Rename.MaxLength = 10
        Me.TextBox_Rename.Name = "TextBox_Rename"
        Me.TextBox_Rename.Size = New System.Drawing.Size(142, 20)
        Me.TextBox_Rename.TabIndex = 108
        Me.TextBox_Rename.Visible = False
        '
        'PictureBox_Rename
        '
        Me.PictureBox_Rename.Image = CType(resources.GetObject("PictureBox_Rename.Image"), System.Drawing.Image)
        Me.PictureBox_Rename.Location = New System.Drawing.Point(654, 236)
        Me.PictureBox_Rename.Name = "PictureBox_Rename"
        Me.PictureBox_Rename.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_Rename.TabIndex = 109
        Me.PictureBox_Rename.TabStop = False
        Me.PictureBox_Rename.Visible = False
        '
        'Timer_Blink
        '
        Me.Timer_Blink.Interval = 400
        '
        'Timer_Close
        '
        Me.Timer_Close.Interval = 10000
        '
        'Timer_Update
        '
        Me.Timer_Update.Interval = 30000
        '
        'Form_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(684, 382)
        Me.Controls.Add(Me.Button_Score_Points)
        Me.Controls.Add(Me.TextBox_Rename)
        Me.Controls.Add(Me.WebBrowser_Stats)
        Me.Controls.Add(Me.PictureBox_Rename)
        Me.Controls.Add(Me.PB_Empty_Box_y50)
        Me.Controls.Add(Me.Button_Del_Word)
        Me.Controls.Add(Me.Button_Add_Word)
        Me.Controls.Add(Me.Label_Status)
        Me.Controls.Add(Me.PB_Empty_Box_y20)
        Me.Controls.Add(Me.Button_EndTurn)
        Me.Controls.Add(Me.ListView_Score)
        Me.Controls.Add(Me.PB_Del_Word)
        Me.Controls.Add(Me.PB_Add_Word)
        Me.Controls.Add(Me.PictureBox30)
        Me.Controls.Add(Me.PictureBox29)
        Me.Controls.Add(Me.PB_Timer_Min)
        Me.Controls.Add(Me.PB_Timer_Sec2)
        Me.Controls.Add(Me.PB_Timer_Sec1)
        Me.Controls.Add(Me.Button_NewGame)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox21)
        Me.Controls.Add(Me.ListView_Words)
        Me.Controls.Add(Me.PictureBox22)
        Me.Controls.Add(Me.PictureBox23)
        Me.Controls.Add(Me.PictureBox24)
        Me.Controls.Add(Me.PictureBox25)
        Me.Controls.Add(Me.PictureBox16)
        Me.Controls.Add(Me.PictureBox17)
        Me.Controls.Add(Me.PictureBox18)
        Me.Controls.Add(Me.PictureBox19)
        Me.Controls.Add(Me.PictureBox20)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.PictureBox15)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label_Player)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(700, 420)
        Me.MinimumSize = New System.Drawing.Size(700, 420)
        Me.Name = "Form_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Wordsland"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PB_Donate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Timer_Sec1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Timer_Sec2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Timer_Min, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Add_Word, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Del_Word, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMS_Score.ResumeLayout(False)
        CType(Me.PB_Empty_Box_y20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Empty_Box_y50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Rename, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox_MaxPlayers As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_TimeTurn As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ListView_Words As System.Windows.Forms.ListView
    Friend WithEvents Button_NewGame As System.Windows.Forms.Button
    Friend WithEvents ImageList_Numers1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList_Numers2 As System.Windows.Forms.ImageList
    Friend WithEvents PB_Timer_Sec1 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_Timer_Sec2 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_Timer_Min As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Player As System.Windows.Forms.Label
    Friend WithEvents PB_Add_Word As System.Windows.Forms.PictureBox
    Friend WithEvents PB_Del_Word As System.Windows.Forms.PictureBox
    Friend WithEvents ListView_Score As System.Windows.Forms.ListView
    Friend WithEvents Button_EndTurn As System.Windows.Forms.Button
    Friend WithEvents ImageList_Letters As System.Windows.Forms.ImageList
    Friend WithEvents Button_Score_Points As System.Windows.Forms.Button
    Friend WithEvents ImageList_Letters_Sel As System.Windows.Forms.ImageList
    Friend WithEvents PB_Empty_Box_y20 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Status As System.Windows.Forms.Label
    Friend WithEvents Button_Add_Word As System.Windows.Forms.Button
    Friend WithEvents Button_Del_Word As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CK_NewVersion As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Donate As System.Windows.Forms.Label
    Friend WithEvents PB_Donate As System.Windows.Forms.PictureBox
    Friend WithEvents Timer_Turn As System.Windows.Forms.Timer
    Friend WithEvents CMS_FullImage As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Timer_WaitTurn As System.Windows.Forms.Timer
    Friend WithEvents PB_Empty_Box_y50 As System.Windows.Forms.PictureBox
    Friend WithEvents WebBrowser_Stats As System.Windows.Forms.WebBrowser
    Friend WithEvents TextBox_Rename As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox_Rename As System.Windows.Forms.PictureBox
    Friend WithEvents CMS_Score As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSM_RenamePlayer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer_Blink As System.Windows.Forms.Timer
    Friend WithEvents Timer_Close As System.Windows.Forms.Timer
    Friend WithEvents Timer_Update As System.Windows.Forms.Timer

End Class
