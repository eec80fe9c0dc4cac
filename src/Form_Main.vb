''' <summary>
''' Runs a timed word game on a 5x5 grid of letter tiles for one to eight players taking turns,
''' keeping each player's score and found words. Form_Main_Load reads the settings and builds the
''' tile controls, the players and a first grid. A tile click appends its letter to the current word
''' and recomputes its points, and the add/delete handler banks or discards that word. Timer_Turn
''' counts each turn down, blanks the grid and then either starts the Timer_WaitTurn countdown,
''' which reshuffles the grid for the next player through Randomize_Letters, or ends the game and
''' lists every player's words by rank. The PRV_ fields hold the shared state, and the waiting and
''' started flags there decide which input is accepted.
''' </summary>
Public Class Form_Main
    ''' <summary>
    ''' One entry per player; s_Words holds strings of the form "WORD|points", which both the
    ''' duplicate check and the end-of-game summary split on the bar.
    ''' </summary>
    Private Structure stc_Players
        Public s_PlayerName As String
        Public s_PlayerScore As Integer
        Public s_Words As ArrayList
    End Structure

    Private PRV_Timer_CKUPD As Integer = 0
    ''' <summary>
    ''' Indexes 0 to 24 make the 5x5 grid in row-major order; the _Sel array holds a highlighted
    ''' copy of each tile at the same index and position, shown in place of a tile once it has been
    ''' picked.
    ''' </summary>
    Private PRV_PB_Letters(24) As PictureBox
    Private PRV_PB_Letters_Sel(24) As PictureBox
    ''' <summary>
    ''' Indexes 0 to 12 give 13 slots for the word being built, so a word can never be longer than
    ''' 13 letters.
    ''' </summary>
    Private PRV_PB_Word(12) As PictureBox 'Scelta Parola

    ''' <summary>
    ''' Keyed by the uppercase image key of each letter; Randomize_Letters uses the counts to keep
    ''' any letter from being placed more than 3 times in one grid.
    ''' </summary>
    Private PRV_HT_Letters As New Hashtable 'Conta il numero delle presentazioni delle varie lettere
    Private PRV_Word As String = "" 'Parola scelta
    Private PRV_Word_Count As Integer = 0 'Numero lettere della parola scelta
    Private PRV_Word_Points As Integer = 0 'Numero punti della parola scelta

    ''' <summary>
    ''' Rebuilt by update_ScoreChart as "score|name" strings with the highest score first; the end
    ''' of the last turn compares their first four characters to tell a single winner from a draw.
    ''' </summary>
    Private PRV_Scores As New ArrayList

    ''' <summary>
    ''' Held in seconds: the load converts the configured minutes, so 3 minutes becomes 180.
    ''' </summary>
    Private PRV_Timer_Turn As Integer = 180 '3 minuti
    Private PRV_Timer_Turn_Count As Integer = 180
    Private PRV_Timer_WaitTurn As Integer = 5 'Tempo GO alla scelta delle lettere
    Private PRV_Timer_WaitTurn_Count As Integer = 5
    Private PRV_WaitingTurn As Boolean = False 'Indica se siamo in attesa di passare al giocatore successivo
    Private PRV_Game_Started As Boolean = False
    Private PRV_Game_Player As Integer = 1
    Private PRV_Game_MaxPlayers As Integer = 1
    ''' <summary>
    ''' Resized by Init_Players to PRV_Game_MaxPlayers + 1 entries; players use indexes 1 and up and
    ''' entry 0 is left unused.
    ''' </summary>
    Private PRV_Players(0) As stc_Players

    Private Sub Form_Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PRG_Loading = True

        Init_PRG_Data(Application.ExecutablePath)

        'Controllo se partire in modalità admin
        Admin_Rights_Check()

        Try
            ' An empty setting becomes 1 and out-of-range values are clamped, so "12" gives 8;
            ' text that does not parse throws and falls back to 1.
            Dim maxPlayers As String = Config_Read("maxPlayers", "", True)
            If maxPlayers = "" Then maxPlayers = "1"
            PRV_Game_MaxPlayers = Convert.ToInt32(maxPlayers)
            If PRV_Game_MaxPlayers < 1 Then
                PRV_Game_MaxPlayers = 1
            ElseIf PRV_Game_MaxPlayers > 8 Then
                PRV_Game_MaxPlayers = 8
            End If
        Catch ex As Exception
            PRV_Game_MaxPlayers = 1
        End Try
        ' The index equals the count minus one, which assumes the combo items run 1 to 8 in order;
        ' the change handler ignores this because PRG_Loading is still True.
        ComboBox_MaxPlayers.SelectedIndex = PRV_Game_MaxPlayers - 1
        Try
            ' Same handling as the player count, in minutes clamped to 1..5; a bad value falls
            ' back to 1.
            Dim turnTime As String = Config_Read("turnTime", "", True)
            If turnTime = "" Then turnTime = "1"
            PRV_Timer_Turn = Convert.ToInt32(turnTime)
            If PRV_Timer_Turn < 1 Then
                PRV_Timer_Turn = 1
            ElseIf PRV_Timer_Turn > 5 Then
                PRV_Timer_Turn = 5
            End If
        Catch ex As Exception
            PRV_Timer_Turn = 1
        End Try
        ComboBox_TimeTurn.SelectedIndex = PRV_Timer_Turn - 1
        ' The minute digit image is picked by the number of minutes, and both seconds digits start
        ' at 0.
        PB_Timer_Min.Image = ImageList_Numers1.Images(PRV_Timer_Turn)
        PB_Timer_Sec1.Image = ImageList_Numers2.Images(0)
        PB_Timer_Sec2.Image = ImageList_Numers2.Images(0)

        ' Converts minutes to seconds for the countdown, e.g. 2 becomes 120, and primes the
        ' running counter with it.
        PRV_Timer_Turn = PRV_Timer_Turn * 60
        PRV_Timer_Turn_Count = PRV_Timer_Turn

        ' Without registration the player count is capped at 2, overriding a larger saved value
        ' for this session only.
        If Not PRG_Donate And PRV_Game_MaxPlayers > 2 Then
            PRV_Game_MaxPlayers = 2
            ComboBox_MaxPlayers.SelectedIndex = PRV_Game_MaxPlayers - 1
        ElseIf PRG_Donate Then
            Label_Donate.Text = "Registered version"
        End If

        Label_Player.Text = "Loading..."


        Me.Text = PRG_Title

        ' Showing the form and pumping messages lets the window paint before the slower control
        ' building and grid generation below.
        Me.Show()
        Application.DoEvents()



        ' Order matters: the tile controls and the player array must exist before
        ' Randomize_Letters fills the tiles and reads the current player's name. Passing False
        ' builds one grid with no shuffle rounds and does not start the turn timer.
        Init_PB_Letters()
        Init_Players()
        Randomize_Letters(False)

        'Solo se non è stato disattivato il controllo, lo faccio partire all'avvio
        If Config_Read("checkUpdate", "", True) <> "N" Then
            CK_NewVersion.Checked = True
            PRG_CheckUpdates(False)
        Else
            PRG_CheckUpdates(True)
            CK_NewVersion.Checked = False
        End If

        'Aggiorno lo stato della donazione per la prossima sessione
        WEB_Verify_MD5_EXE()
        Donate_Check(PRG_Donate_Days)

        ' Clearing PRG_Loading lets the combo and checkbox handlers react to the user from here
        ' on.
        PRG_Loading = False
        PRG_Loaded = True

        ' Exits once loading has finished if an earlier step set PRG_Exit.
        If PRG_Exit Then
            Try
                Application.Exit()
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' A doubled ampersand makes the label show one literal "&amp;".
    ''' </summary>
    Public Sub Donate_Set()
        If PRG_Donate Then
            Label_Donate.Text = "Registered version"
        Else
            Label_Donate.Text = "Donate && register"
        End If
    End Sub

    ''' <summary>
    ''' Runs in two phases. Until WEB_CheckUpdate succeeds, or after more than 10 tries, each tick
    ''' retries the update check. After that, once the network is up or the count passes 5, the
    ''' stats page is requested once and the timer is left off. The timer is disabled at the start
    ''' and re-enabled only at the end, so an exception leaves it stopped.
    ''' </summary>
    Private Sub Timer_Update_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Update.Tick
        Try
            Timer_Update.Enabled = False
            Timer_Update.Interval = 30000
            Dim startTimer As Boolean = True

            GLB_Timer_CK_count += 1
            If GLB_Timer_CK_onlyStats Then
                If My.Computer.Network.IsAvailable Or GLB_Timer_CK_count > 5 Then
                    startTimer = False
                    WebBrowser_Stats.Navigate(WEB_Generate_Stats_URL)

                    'Controllo se rientro nel gruppo di donazioni o meno
                    If PRG_Donate_Last_State = "E" Or PRG_Donate_Last_State = "" Then
                        Dim CK_DonateState As Boolean = PRG_Donate
                        Donate_Check(PRG_Donate_Days)
                        If CK_DonateState <> PRG_Donate Then Donate_Set()
                    End If
                End If
            Else
                If WEB_CheckUpdate(True, Nothing) Then
                    GLB_Timer_CK_onlyStats = True
                Else
                    If GLB_Timer_CK_count > 10 Then
                        GLB_Timer_CK_onlyStats = True
                    End If
                End If
            End If

            Timer_Update.Enabled = startTimer
        Catch ex As Exception
            'Non comunico nulla in merito all'errore. Terminato.
            Update_LOG("ERROR [Timer_Update_Tick] [" & ex.Message & "]", False, "", False)
        End Try

    End Sub

    ''' <summary>
    ''' Setting PRG_Exit before exiting marks the shutdown as intended.
    ''' </summary>
    Private Sub Timer_Close_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Close.Tick
        Try
            PRG_Exit = True
            Application.Exit()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resets every player: names come from settings "name_player1", "name_player2" and so on, with
    ''' "Player n" as the default, and scores and word lists start empty. The update_ScoreChart call
    ''' at the end clears ListView_Score and rebuilds it from PRV_Players, so the items added in the
    ''' loop are replaced.
    ''' </summary>
    Private Sub Init_Players()
        Dim cont_player As Integer = 0
        Dim lvi_Player As ListViewItem
        Dim playerName As String = ""

        ' ReDim without Preserve discards all earlier scores and words.
        ReDim PRV_Players(PRV_Game_MaxPlayers)

        ListView_Score.Items.Clear()

        'inizialmente li carico vuoti
        For cont_player = 1 To PRV_Players.Length - 1
            playerName = Config_Read("name_player" & cont_player, "", True).Trim
            If playerName <> "" Then
                PRV_Players(cont_player).s_PlayerName = playerName
            Else
                PRV_Players(cont_player).s_PlayerName = "Player " & cont_player
            End If

            PRV_Players(cont_player).s_PlayerScore = 0

            PRV_Players(cont_player).s_Words = New ArrayList

            lvi_Player = New ListViewItem
            lvi_Player.Text = cont_player & ". " & playerName & " (0 points)"
            lvi_Player.Group = ListView_Words.Groups("ListViewGroup_Score")
            lvi_Player.Tag = playerName
            ListView_Score.Items.Add(lvi_Player)
        Next
        update_ScoreChart()
    End Sub

    ''' <summary>
    ''' Needs ImageList_Letters to hold at least 26 images whose keys are the letters; every count
    ''' starts at zero for each new grid.
    ''' </summary>
    Private Sub Init_HT_Letters()
        Dim cont_letter As Integer = 0

        PRV_HT_Letters = New Hashtable
        For cont_letter = 0 To 25
            PRV_HT_Letters.Add(ImageList_Letters.Images.Keys(cont_letter).ToUpper, 0)
        Next
    End Sub

    Private Sub Init_PB_Word()
        Dim cont_letter As Integer

        ' Shows every grid tile again and hides the highlighted copies, so letters picked for the
        ' discarded word become clickable again.
        For cont_letter = 0 To PRV_PB_Letters.Count - 1
            PRV_PB_Letters(cont_letter).Visible = True
        Next

        For cont_letter = 0 To PRV_PB_Letters_Sel.Count - 1
            PRV_PB_Letters_Sel(cont_letter).Visible = False
        Next

        Empty_PB_Words()

        Label_Status.Text = MSG_Status_Findaword
    End Sub

    ''' <summary>
    ''' Tiles are 50x50 on a 56-pixel pitch starting at (10,12); for example index 7 (row 1, column
    ''' 2) sits at (10+2*56, 12+1*56) = (122,68). Word slots are 20x20 on a 21-pixel pitch along y =
    ''' 292, the last one at x = 262.
    ''' </summary>
    Private Sub Init_PB_Letters()

        Dim pos_w As Integer = 50
        Dim pos_h As Integer = 50
        Dim pos_inc As Integer = pos_w + 6
        Dim pos_inc_word As Integer = 20 + 1
        Dim contx As Integer = 0
        Dim conty As Integer = 0
        Dim num_PB As Integer = -1

        For conty = 0 To 4
            For contx = 0 To 4
                num_PB += 1

                PRV_PB_Letters(num_PB) = New PictureBox
                PRV_PB_Letters(num_PB).Location = New Point(10 + contx * pos_inc, 12 + conty * pos_inc)
                PRV_PB_Letters(num_PB).Size = New Size(pos_w, pos_h)
                PRV_PB_Letters(num_PB).BorderStyle = BorderStyle.FixedSingle
                PRV_PB_Letters(num_PB).Cursor = Cursors.Hand
                PRV_PB_Letters(num_PB).Tag = ""
                ' The index stored as the name lets ImageBox_Letter_Click find the matching
                ' highlighted tile with Convert.ToInt32.
                PRV_PB_Letters(num_PB).Name = num_PB
                Me.Controls.Add(PRV_PB_Letters(num_PB))

                PRV_PB_Letters_Sel(num_PB) = New PictureBox
                PRV_PB_Letters_Sel(num_PB).Location = New Point(10 + contx * pos_inc, 12 + conty * pos_inc)
                PRV_PB_Letters_Sel(num_PB).Size = New Size(pos_w, pos_h)
                PRV_PB_Letters_Sel(num_PB).BorderStyle = BorderStyle.FixedSingle
                PRV_PB_Letters_Sel(num_PB).Cursor = Cursors.Hand
                PRV_PB_Letters_Sel(num_PB).Tag = ""
                PRV_PB_Letters_Sel(num_PB).Visible = False
                Me.Controls.Add(PRV_PB_Letters_Sel(num_PB))

                ' Only the normal tiles get the click handler; the highlighted copies cover a
                ' picked tile and take no clicks.
                AddHandler PRV_PB_Letters(num_PB).MouseClick, AddressOf ImageBox_Letter_Click
            Next
        Next

        num_PB = -1
        For contx = 0 To PRV_PB_Word.Count - 1
            num_PB += 1

            PRV_PB_Word(num_PB) = New PictureBox
            PRV_PB_Word(num_PB).Location = New Point(10 + contx * pos_inc_word, 292)
            PRV_PB_Word(num_PB).Size = New Size(20, 20)
            PRV_PB_Word(num_PB).SizeMode = PictureBoxSizeMode.StretchImage
            PRV_PB_Word(num_PB).BorderStyle = BorderStyle.FixedSingle
            PRV_PB_Word(num_PB).Tag = ""
            PRV_PB_Word(num_PB).Name = num_PB

            Me.Controls.Add(PRV_PB_Word(num_PB))
        Next

    End Sub

    ''' <summary>
    ''' Blanks the grid between turns so the next player cannot see the letters. Tag "-" makes
    ''' ImageBox_Letter_Click ignore these tiles until Randomize_Letters fills them again.
    ''' </summary>
    Private Sub Empty_PB_Letters()
        Dim cont_letter As Integer
        For cont_letter = 0 To PRV_PB_Letters.Count - 1
            PRV_PB_Letters(cont_letter).Image = PB_Empty_Box_y50.Image
            PRV_PB_Letters(cont_letter).Tag = "-"
            PRV_PB_Letters(cont_letter).Visible = True
            PRV_PB_Letters_Sel(cont_letter).Visible = False
        Next
        Empty_PB_Words()
    End Sub

    Private Sub Empty_PB_Words()
        Dim cont_letter As Integer

        For cont_letter = 0 To PRV_PB_Word.Count - 1
            PRV_PB_Word(cont_letter).Image = PB_Empty_Box_y20.Image
        Next
    End Sub

    ''' <summary>
    ''' my_Shuffle runs five generation rounds (0 to 4) with a 250 ms pause between them, giving a
    ''' visible shuffle, and resets the turn and wait counters. my_OnlyInitTimer keeps the current
    ''' grid and only starts the turn. The timer starts when either flag is set.
    ''' </summary>
    Private Sub Randomize_Letters(Optional ByVal my_Shuffle As Boolean = True, Optional ByVal my_OnlyInitTimer As Boolean = False)
        Dim random As New Random
        Dim randomValue As Integer = 0
        Dim cont_Letters As Integer = 0
        Dim cont_Giri As Integer
        Dim lviGroup_WordOfPlayer As ListViewItem
        Dim vocals As String = "AEIOU"
        Dim letter As String = ""
        Dim letter_prev As String = ""
        Dim HasVocals As Boolean = False
        Dim GiriLettere As Integer = 0
        Dim GiriVocals As Integer = 0

        ' With no shuffle GiriLettere stays 0, so the loop below builds the grid exactly once.
        If my_Shuffle Then
            GiriLettere = 4
            PRV_Timer_Turn_Count = PRV_Timer_Turn
            PRV_Timer_WaitTurn_Count = PRV_Timer_WaitTurn
        End If

        PRV_Word = ""
        PRV_Word_Count = 0
        PRV_Word_Points = 0

        ' A blank placeholder item keeps the current player's group shown while the player has no
        ' words; the first added word clears it.
        ListView_Words.Items.Clear()
        lviGroup_WordOfPlayer = New ListViewItem
        lviGroup_WordOfPlayer.Text = ""
        lviGroup_WordOfPlayer.Group = ListView_Words.Groups("ListViewGroup_Words")
        lviGroup_WordOfPlayer.Tag = 0
        ListView_Words.Items.Add(lviGroup_WordOfPlayer)

        'Qua devo anche ripulire le Pb delle parole
        Init_PB_Word()

        If Not my_OnlyInitTimer Then
            For cont_Giri = 0 To GiriLettere
                Init_HT_Letters()
                HasVocals = False
                letter = ""
                GiriVocals = 0
                ' First pass, with HasVocals False: each tile redraws through isVocal_Reload until
                ' it gets a letter used fewer than 3 times. A vowel is refused once more than 6
                ' have been placed, and a letter is skipped if it equals the previous draw, so
                ' neighbouring tiles in fill order never repeat a letter.
                Do
                    cont_Letters = 0
isVocal_Reload:
                    Do
                        randomValue = random.Next(26)
                        letter_prev = ImageList_Letters.Images.Keys(randomValue).ToUpper
                        If letter <> letter_prev Then
                            letter = letter_prev
                            ' Second case, with HasVocals True: a tile is replaced only when the
                            ' draw is a vowel used fewer than 3 times and the tile does not
                            ' already hold a vowel; a rejected draw just moves on to the next
                            ' tile.
                            If ((PRV_HT_Letters(letter_prev) < 3 And Not (vocals.Contains(letter_prev) And GiriVocals > 6)) And HasVocals = False) _
                            Or ((HasVocals = True And PRV_HT_Letters(letter_prev) < 3) And vocals.Contains(letter_prev) And Not vocals.Contains(PRV_PB_Letters(cont_Letters).Tag)) Then
                                PRV_PB_Letters(cont_Letters).Image = ImageList_Letters.Images(randomValue)
                                PRV_PB_Letters(cont_Letters).Tag = letter_prev

                                PRV_PB_Letters_Sel(cont_Letters).Image = ImageList_Letters_Sel.Images(randomValue)
                                PRV_PB_Letters_Sel(cont_Letters).Tag = letter_prev

                                PRV_HT_Letters(letter_prev) += 1

                                If vocals.Contains(letter_prev) Then
                                    GiriVocals += 1
                                End If
                                GoTo isLetter_Set
                            End If
                        End If
                        If HasVocals = False Then
                            Application.DoEvents()
                            GoTo isVocal_Reload
                        End If
isLetter_Set:
                        ' The second pass stops after the seventh vowel; e.g. 3 vowels from the
                        ' first pass lead to consonant tiles being turned into vowels until there
                        ' are 7 or the pass reaches tile 24.
                        If HasVocals = True And GiriVocals > 6 Then Exit Do

                        Application.DoEvents()
                        cont_Letters += 1
                        If cont_Letters > PRV_PB_Letters.Count - 1 Then Exit Do
                    Loop
                    ' The grid is accepted once it holds at least 5 vowels; otherwise another
                    ' vowel-filling pass runs from tile 0.
                    If GiriVocals > 4 Then Exit Do
                    HasVocals = True
                Loop
                System.Threading.Thread.Sleep(250)
            Next
        End If

        If my_Shuffle Or my_OnlyInitTimer Then
            Timer_Turn.Enabled = True
            PRV_Game_Started = True
        End If

        Label_Player.Text = "Player: " & PRV_Players(PRV_Game_Player).s_PlayerName
        ListView_Words.Groups("ListViewGroup_Words").Header = PRV_Players(PRV_Game_Player).s_PlayerName



        ' Clearing the flag re-enables tile clicks and word buttons for the new turn.
        PRV_WaitingTurn = False
    End Sub

    Private Sub Button_Score_Points_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Score_Points.Click
        Form_Help.Show()
    End Sub

    ''' <summary>
    ''' Ignores clicks when 13 letters are already chosen, while waiting between turns, or on a
    ''' blank tile (Tag "-"). It relies on late binding to read the sender's tag, name and image.
    ''' </summary>
    Private Sub ImageBox_Letter_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If PRV_Word_Count >= PRV_PB_Word.Count Or PRV_WaitingTurn Or sender.tag = "-" Then Exit Sub

        ' Starting the game from a tile click passes PB_Empty_Box_y50 as sender, so
        ' Button_NewGame_Click keeps the grid on screen and only starts the timer; no confirmation
        ' is asked because no game is running.
        If Not PRV_Game_Started Then
            'Per prima cosa creiamo una nuova partita
            Button_NewGame_Click(PB_Empty_Box_y50, Nothing)
        End If

        PRV_Word_Count += 1
        PRV_Word &= sender.tag

        'Imposto che la lettera è stata selezionata
        PRV_PB_Letters_Sel(Convert.ToInt32(sender.name)).Visible = True
        PRV_PB_Letters(Convert.ToInt32(sender.name)).Visible = False

        ' The word slot gets the tile's normal image, which the 20x20 slot stretches to fit.
        PRV_PB_Word(PRV_Word_Count - 1).Image = sender.image
        PRV_PB_Word(PRV_Word_Count - 1).Visible = True

        'Il punteggio me lo calcolo in viso
        '2 punti per lettera, 5 lettere incremento di 1 punto, 6 lettere punti 3 ecc...
        Dim tmpPoints As Integer = PRV_Word_Count * 2
        ' Points are 2 per letter plus a bonus of 1 at five letters, rising by 1 per extra letter
        ' up to 6 from ten letters on; e.g. 7 letters give 14+3 = 17, 4 give 8, 12 give 24+6 = 30.
        If PRV_Word_Count >= 10 Then
            tmpPoints += 6
        ElseIf PRV_Word_Count >= 9 Then
            tmpPoints += 5
        ElseIf PRV_Word_Count >= 8 Then
            tmpPoints += 4
        ElseIf PRV_Word_Count >= 7 Then
            tmpPoints += 3
        ElseIf PRV_Word_Count >= 6 Then
            tmpPoints += 2
        ElseIf PRV_Word_Count >= 5 Then
            tmpPoints += 1
        End If
        PRV_Word_Points = tmpPoints
        Label_Status.Text = MSG_Status_Points & " " & tmpPoints.ToString
        sender.visible = False
    End Sub

    ''' <summary>
    ''' Asks for confirmation only while a game is running; then resets to player 1 with zero
    ''' scores.
    ''' </summary>
    Private Sub Button_NewGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_NewGame.Click
        If PRV_Game_Started Then
            If my_MsgBox("End this game and start a new one?", MessageBoxIcon.Question, True) = Windows.Forms.DialogResult.No Then Exit Sub
        End If

        ' A new game during the wait between turns stops its countdown and blinking.
        Timer_WaitTurn.Enabled = False
        Timer_Blink.Enabled = False
        PRV_Game_Player = 1
        PRV_Game_Started = True

        Init_Players()
        ' The empty-box control as sender marks a start from a tile click, so the grid is kept;
        ' the button itself reshuffles.
        If sender Is PB_Empty_Box_y50 Then
            Randomize_Letters(True, True)
        Else
            Randomize_Letters(True)
        End If

        If PRV_Game_MaxPlayers = 1 Then
            Button_EndTurn.Text = MSG_Button_Turn_EndGame
        Else
            Button_EndTurn.Text = MSG_Button_Turn_NextPlayer
        End If

        Button_EndTurn.Enabled = True
        ' Both settings stay locked until the last turn ends, where Timer_Turn_Tick unlocks them.
        ComboBox_MaxPlayers.Enabled = False
        ComboBox_TimeTurn.Enabled = False
    End Sub

    ''' <summary>
    ''' The sender's Tag decides the action: "ADD" banks the current word and any other tag just
    ''' discards it; both paths then clear the selection.
    ''' </summary>
    Private Sub PB_Del_Add_Word_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Add_Word.Click, Button_Del_Word.Click, PB_Add_Word.Click, PB_Del_Word.Click
        Dim lviGroup_WordOfPlayer As ListViewItem

        If PRV_WaitingTurn Or Not PRV_Game_Started Then Exit Sub

        If sender.tag = "ADD" Then
            ' Words under 4 letters and repeats return early, so the current selection stays on
            ' screen for the player to change.
            If PRV_Word_Count < 4 Then
                Label_Status.Text = MSG_Status_InvalidWord
                Exit Sub
            End If
            ' Points depend only on length, so the same word always gives the same "WORD|points"
            ' string and this match finds repeats.
            If PRV_Players(PRV_Game_Player).s_Words.Contains(PRV_Word & "|" & PRV_Word_Points) Then
                Label_Status.Text = MSG_Status_WordPresent
                Exit Sub
            End If
            If PRV_Players(PRV_Game_Player).s_Words.Count = 0 Then
                ListView_Words.Items.Clear()
            End If

            lviGroup_WordOfPlayer = New ListViewItem
            lviGroup_WordOfPlayer.Text = PRV_Word & " (" & PRV_Word_Points & " points)"
            lviGroup_WordOfPlayer.Group = ListView_Words.Groups("ListViewGroup_Words")
            lviGroup_WordOfPlayer.Tag = PRV_Word_Points
            ListView_Words.Items.Add(lviGroup_WordOfPlayer)

            PRV_Players(PRV_Game_Player).s_PlayerScore += PRV_Word_Points
            PRV_Players(PRV_Game_Player).s_Words.Add(PRV_Word & "|" & PRV_Word_Points)

            update_ScoreChart()
        End If

        'Free word
        PRV_Word_Count = 0
        PRV_Word_Points = 0
        PRV_Word = ""
        Init_PB_Word()
    End Sub

    ''' <summary>
    ''' Each tick takes one from the counter, which the display shows as seconds. At zero the turn
    ''' ends: the grid is blanked and the game either finishes after the last player or waits for
    ''' the next one.
    ''' </summary>
    Private Sub Timer_Turn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Turn.Tick
        PRV_Timer_Turn_Count -= 1

        If PRV_Timer_Turn_Count <= 0 Then
            PRV_Timer_Turn_Count = 0
            Timer_Turn.Enabled = False
            PRV_Game_Player += 1
            Empty_PB_Letters()
            ' Past the last player, the index is set back to the last player and the game stops.
            If PRV_Game_Player > PRV_Game_MaxPlayers Then
                PRV_Game_Player = PRV_Game_MaxPlayers
                PRV_Game_Started = False
                Dim cont_player As Integer
                Dim lvi_Word As ListViewItem
                Dim cont_score, cont_word As Integer
                Dim arrWord() As String
                If PRV_Game_MaxPlayers = 1 Then
                    Label_Player.Text = "Total points: " & PRV_Players(1).s_PlayerScore
                Else
                    'Ho terminato il giro, ma verifico se c'è qualcuno con più punteggio
                    Dim lastItem As String = ""
                    Dim contWinner As Integer = 0
                    Dim firstItem As String = ""
                    ' PRV_Scores is sorted high to low, so counting the leading entries that share
                    ' the first four characters (the zero-padded score) gives the number tied for
                    ' first; e.g. "0034|Ann" and "0034|Bob" count 2, a draw.
                    If PRV_Scores.Count > 0 Then firstItem = Strings.Left(PRV_Scores.Item(0), 4)
                    For Each lastItem In PRV_Scores
                        If firstItem = Strings.Left(lastItem, 4) Then contWinner += 1 Else Exit For
                    Next

                    If contWinner = 1 Then
                        ' The first score-list item is the top scorer because update_ScoreChart
                        ' builds both lists in the same order.
                        Label_Player.Text = "Winner: " & ListView_Score.Items.Item(0).Tag
                    Else
                        Label_Player.Text = "Draw! No winner!"
                    End If
                End If
                Button_EndTurn.Enabled = False
                ComboBox_MaxPlayers.Enabled = True
                ComboBox_TimeTurn.Enabled = True

                'Riepilogo delle parole trovate da ogni giocatore, in ordine di classifica
                ListView_Words.Items.Clear()
                ' Clearing the groups removes the per-turn group too, so it is added again before
                ' one group per player is added in rank order.
                ListView_Words.Groups.Clear()
                ListView_Words.Groups.Add("ListViewGroup_Words", "Player")
                For cont_score = 0 To ListView_Score.Items.Count - 1
                    For cont_player = 1 To PRV_Players.Length - 1
                        ' Players are matched to ranks by name, which depends on names being
                        ' unique; the rename handler refuses duplicates.
                        If ListView_Score.Items.Item(cont_score).Tag = PRV_Players(cont_player).s_PlayerName Then
                            ListView_Words.Groups.Add("ListViewGroup_Words_P" & cont_player, (cont_score + 1) & ". " & PRV_Players(cont_player).s_PlayerName & " (" & PRV_Players(cont_player).s_PlayerScore & " points)")
                            If PRV_Players(cont_player).s_Words.Count = 0 Then
                                lvi_Word = New ListViewItem
                                lvi_Word.Text = "no words found"
                                lvi_Word.Group = ListView_Words.Groups("ListViewGroup_Words_P" & cont_player)
                                lvi_Word.Tag = ""
                                ListView_Words.Items.Add(lvi_Word)
                                Exit For
                            End If
                            For cont_word = 0 To PRV_Players(cont_player).s_Words.Count - 1
                                arrWord = Split(PRV_Players(cont_player).s_Words(cont_word), "|")
                                lvi_Word = New ListViewItem
                                lvi_Word.Text = arrWord(0) & " (" & arrWord(1) & " points)"
                                lvi_Word.Group = ListView_Words.Groups("ListViewGroup_Words_P" & cont_player)
                                lvi_Word.Tag = arrWord(1)
                                ListView_Words.Items.Add(lvi_Word)
                            Next
                            Exit For
                        End If
                    Next
                Next

            Else
                ' The waiting flag blocks input during the countdown; the last player's button
                ' gets its own text before the turn starts.
                PRV_WaitingTurn = True
                If PRV_Game_Player = PRV_Game_MaxPlayers Then
                    Button_EndTurn.Text = MSG_Button_Turn_EndTurnGame
                End If

                Label_Player.Text = "Get ready " & PRV_Players(PRV_Game_Player).s_PlayerName
                Timer_Blink.Enabled = True
                Timer_WaitTurn.Enabled = True
            End If
        End If


        ' The display is redrawn on every tick, including the final zero; e.g. 125 seconds shows
        ' minute image 2 and seconds digits "0" and "5".
        Dim tsTimer As New TimeSpan(0, 0, PRV_Timer_Turn_Count)
        Dim secondi As String = tsTimer.Seconds.ToString.PadLeft(2, "0")

        PB_Timer_Min.Image = ImageList_Numers1.Images(tsTimer.Minutes)
        PB_Timer_Sec1.Image = ImageList_Numers2.Images(Convert.ToInt32(Strings.Left(secondi, 1)))
        PB_Timer_Sec2.Image = ImageList_Numers2.Images(Convert.ToInt32(Strings.Right(secondi, 1)))
    End Sub

    ''' <summary>
    ''' Counts down from PRV_Timer_WaitTurn (5), showing 5 to 0, and on the next tick stops the
    ''' countdown and the blinking and starts the next player's turn with a shuffled grid. The blank
    ''' label left by blinking is overwritten by Randomize_Letters, which also resets this counter
    ''' for the next wait.
    ''' </summary>
    Private Sub Timer_WaitTurn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_WaitTurn.Tick
        PRV_Timer_WaitTurn_Count -= 1
        If PRV_Timer_WaitTurn_Count < 0 Then
            PRV_Timer_WaitTurn_Count = 0
            Timer_WaitTurn.Enabled = False
            Timer_Blink.Enabled = False
            Randomize_Letters()
        Else
            Dim tsTimer As New TimeSpan(0, 0, PRV_Timer_WaitTurn_Count)
            Dim secondi As String = tsTimer.Seconds.ToString.PadLeft(2, "0")
            PB_Timer_Min.Image = ImageList_Numers1.Images(tsTimer.Minutes)
            PB_Timer_Sec1.Image = ImageList_Numers2.Images(Convert.ToInt32(Strings.Left(secondi, 1)))
            PB_Timer_Sec2.Image = ImageList_Numers2.Images(Convert.ToInt32(Strings.Right(secondi, 1)))

        End If
    End Sub

    ''' <summary>
    ''' Stores the text in Tag while the label is blanked, so each tick switches between the saved
    ''' text and empty.
    ''' </summary>
    Private Sub Timer_Blink_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Blink.Tick
        If Label_Player.Text = "" Then
            Label_Player.Text = Label_Player.Tag
        Else
            Label_Player.Tag = Label_Player.Text
            Label_Player.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Builds "score|name" strings with the score zero-padded to four digits, so a string sort
    ''' orders them by score. Walking the sorted list backwards puts the highest first; e.g.
    ''' "0012|Ann" and "0030|Bob" give Bob, then Ann, and equal scores come out in reverse name
    ''' order.
    ''' </summary>
    Private Sub update_ScoreChart()
        Dim cont_player As Integer = 0

        Dim ArrayPlayers As New ArrayList
        Dim arrNewRecord() As String

        Dim lviGroup_WordScore As ListViewItem

        Dim cont_position As Integer = 0

        'Sort by Score
        PRV_Scores = New ArrayList
        For cont_player = 1 To PRV_Players.Count - 1
            ArrayPlayers.Add(PRV_Players(cont_player).s_PlayerScore.ToString.PadLeft(4, "0") & "|" & PRV_Players(cont_player).s_PlayerName)
        Next
        ArrayPlayers.Sort()
        ListView_Score.Items.Clear()
        For cont_player = ArrayPlayers.Count - 1 To 0 Step -1
            PRV_Scores.Add(ArrayPlayers(cont_player))
            arrNewRecord = ArrayPlayers(cont_player).Split("|")
            cont_position += 1


            lviGroup_WordScore = New ListViewItem
            lviGroup_WordScore.Text = cont_position & ". " & arrNewRecord(1) & " (" & Convert.ToInt32(arrNewRecord(0)) & " points)"
            lviGroup_WordScore.Group = ListView_Score.Groups("ListViewGroup_Score")
            ' The tag keeps the bare name, which the winner label, the end-of-game summary and
            ' renaming read.
            lviGroup_WordScore.Tag = arrNewRecord(1)
            ListView_Score.Items.Add(lviGroup_WordScore)
        Next

    End Sub

    ''' <summary>
    ''' Only zeroes the counter; the turn actually ends on the next Timer_Turn tick, when the count
    ''' drops to -1 and passes the check.
    ''' </summary>
    Private Sub Button_EndTurn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_EndTurn.Click
        PRV_Timer_Turn_Count = 0
    End Sub


    ''' <summary>
    ''' The item text is read as the player count. Setting SelectedIndex back after the cap raises
    ''' this event again, so saving and Init_Players can run twice; either way all scores are reset.
    ''' </summary>
    Private Sub ComboBox_MaxPlayers_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_MaxPlayers.SelectedIndexChanged
        If Not PRG_Loading Then
            PRV_Game_MaxPlayers = Convert.ToInt32(ComboBox_MaxPlayers.SelectedItem.ToString)

            If Not PRG_Donate And PRV_Game_MaxPlayers > 2 Then
                PRV_Game_MaxPlayers = 2
                If my_MsgBox("Sorry! The unregistered version is limited to 2 players." & vbCrLf & vbCrLf & "Donate and register to unlock all the players!" & vbCrLf & vbCrLf & "Do you want to register the application?", MessageBoxIcon.Exclamation, True) = Windows.Forms.DialogResult.Yes Then
                    Form_Donate.Show()
                End If
            End If

            ComboBox_MaxPlayers.SelectedIndex = PRV_Game_MaxPlayers - 1
            Config_Save("maxPlayers", PRV_Game_MaxPlayers.ToString, "", False, True)
            Init_Players()
        End If
    End Sub

    Private Sub ComboBox_TimeTurn_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_TimeTurn.SelectedIndexChanged
        If Not PRG_Loading Then
            ' Only the first character of the item is used as minutes, e.g. "3 ..." gives 180
            ' seconds; the new time applies to the next turn counter reset.
            Config_Save("turnTime", Strings.Left(ComboBox_TimeTurn.SelectedItem.ToString, 1), "", False, True)
            PRV_Timer_Turn = Convert.ToInt32(Strings.Left(ComboBox_TimeTurn.SelectedItem.ToString, 1)) * 60
            PRV_Timer_Turn_Count = PRV_Timer_Turn
        End If
    End Sub

    Private Sub CK_NewVersion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CK_NewVersion.CheckedChanged
        If Not PRG_Loading Then
            If CK_NewVersion.Checked Then
                Config_Save("checkUpdate", "Y", "", False, True)
                ' Turning the option on saves "Y" and runs the update check at once.
                WEB_CheckUpdate(True, Nothing)
            Else
                Config_Save("checkUpdate", "N", "", False, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The menu's Tag holds the name of the right-clicked player, set by ListView_Score_MouseClick;
    ''' the text box keeps it in its own Tag as the old name for the rename handler.
    ''' </summary>
    Private Sub TSM_RenamePlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSM_RenamePlayer.Click
        Button_Score_Points.Visible = False
        TextBox_Rename.Visible = True
        PictureBox_Rename.Visible = True
        TextBox_Rename.Text = TSM_RenamePlayer.Tag
        TextBox_Rename.Tag = TSM_RenamePlayer.Tag
    End Sub

    Private Sub PictureBox_Rename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox_Rename.Click
        Dim cont_player As Integer = 0
        Dim cont_rename As Integer = 0
        Dim playerName As String = TextBox_Rename.Text.Trim
        ' An empty or unchanged name just closes the editor. The duplicate check ignores case and
        ' includes the player being renamed, so a change of letter case only matches that player's
        ' own entry and is refused.
        If playerName <> "" And playerName <> TextBox_Rename.Tag Then
            'Verifico se già esiste
            For cont_player = 1 To PRV_Players.Length - 1
                If PRV_Players(cont_player).s_PlayerName.ToUpper = playerName.ToUpper Then
                    my_MsgBox("This player name already exists!", MessageBoxIcon.Exclamation, False)
                    Exit Sub
                ElseIf PRV_Players(cont_player).s_PlayerName = TextBox_Rename.Tag Then
                    cont_rename = cont_player
                End If
            Next
            PRV_Players(cont_rename).s_PlayerName = playerName

            ' The score-list text is patched by replacing the old name rather than rebuilt, and
            ' the tag is updated so later lookups by name still match.
            For cont_player = 0 To ListView_Score.Items.Count - 1
                If ListView_Score.Items.Item(cont_player).Tag = TextBox_Rename.Tag Then
                    ListView_Score.Items.Item(cont_player).Text = ListView_Score.Items.Item(cont_player).Text.Replace(TextBox_Rename.Tag, playerName)
                    ListView_Score.Items.Item(cont_player).Tag = playerName
                    Exit For
                End If
            Next


            ' The name is saved under the player's slot number, so Init_Players loads it again in
            ' later games and sessions.
            Config_Save("name_player" & cont_rename, playerName, "", False, True)
        End If
        Button_Score_Points.Visible = True
        TextBox_Rename.Visible = False
        PictureBox_Rename.Visible = False
    End Sub

    Private Sub ListView_Score_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView_Score.MouseClick
        ' The menu opens only for a right click while an item is selected; the selected player's
        ' name travels to the rename item through its Tag.
        If e.Button = Windows.Forms.MouseButtons.Right And ListView_Score.SelectedItems.Count > 0 Then
            TSM_RenamePlayer.Tag = ListView_Score.SelectedItems(0).Tag
            CMS_Score.Show(Cursor.Position)
        End If
    End Sub

    Private Sub PB_Donate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB_Donate.Click, Label_Donate.Click
        Form_Donate.Show()
    End Sub
End Class
