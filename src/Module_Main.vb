Module Module_Main
    Public PRG_Loading As Boolean = False
    Public PRG_Loaded As Boolean = False
    ''' <summary>
    ''' Once set, Form_Main_Load ends the program when loading is done.
    ''' </summary>
    Public PRG_Exit As Boolean = False
    Public PRG_Title As String = ""
    ''' <summary>
    ''' The program folder, ending with a separator; the settings and the log are kept here.
    ''' </summary>
    Public PRG_Path As String = ""
    ''' <summary>
    ''' The program's web site, from the setting WebSite in Wordsland.exe.config.
    ''' </summary>
    Public PRG_Web_Site As String = ""

    ''' <summary>
    ''' False at every start; only a "registered" answer of the web site in this session sets it.
    ''' </summary>
    Public PRG_Donate As Boolean = False
    ''' <summary>
    ''' Whole days since the program's first start.
    ''' </summary>
    Public PRG_Donate_Days As Integer = 0
    ''' <summary>
    ''' Last answer of the registration check: "Y" registered, "N" not, "E" site not reached, "" never asked.
    ''' </summary>
    Public PRG_Donate_Last_State As String = ""

    Public GLB_Timer_CK_count As Integer = 0
    Public GLB_Timer_CK_onlyStats As Boolean = False

    Public Const MSG_Status_Findaword As String = "Pick the letters of a word"
    Public Const MSG_Status_Points As String = "Word points:"
    Public Const MSG_Status_InvalidWord As String = "The word should have at least 4 letters!"
    Public Const MSG_Status_WordPresent As String = "You have already found this word!"
    Public Const MSG_Button_Turn_EndTurnGame As String = "End turn and game"
    Public Const MSG_Button_Turn_EndGame As String = "End game"
    Public Const MSG_Button_Turn_NextPlayer As String = "End turn, pass to next player"

    Private Const PRV_Config_File As String = "Wordsland.cfg"
    Private Const PRV_Log_File As String = "Wordsland.log"

    Public Sub Init_PRG_Data(ByVal my_ExePath As String)
        PRG_Path = IO.Path.GetDirectoryName(my_ExePath) & IO.Path.DirectorySeparatorChar
        PRG_Title = My.Application.Info.Title & " " & My.Application.Info.Version.ToString
        PRG_Web_Site = Configuration.ConfigurationManager.AppSettings("WebSite")
        PRG_Exit = False
        PRG_Donate = False

        PRG_Donate_Last_State = Config_Read("donateState", "", True)
        ' The date of the first start is saved once; the days since then go with the registration check.
        Dim firstStart As String = Config_Read("firstStart", "", True)
        If firstStart = "" Then
            firstStart = Date.Today.ToString("yyyy-MM-dd")
            Config_Save("firstStart", firstStart, "", False, True)
        End If
        Try
            PRG_Donate_Days = DateDiff(DateInterval.Day, Date.ParseExact(firstStart, "yyyy-MM-dd", Nothing), Date.Today)
        Catch ex As Exception
            PRG_Donate_Days = 0
        End Try
    End Sub

    ''' <summary>
    ''' Reads a setting from the "key=value" lines of the config file; a key never saved reads as "".
    ''' my_Section and my_Option are kept for the callers; no caller gives them a meaning.
    ''' </summary>
    Public Function Config_Read(ByVal my_Key As String, ByVal my_Section As String, ByVal my_Option As Boolean) As String
        Try
            If IO.File.Exists(PRG_Path & PRV_Config_File) Then
                For Each line As String In IO.File.ReadAllLines(PRG_Path & PRV_Config_File)
                    If line.StartsWith(my_Key & "=") Then Return line.Substring(my_Key.Length + 1)
                Next
            End If
        Catch ex As Exception
            Update_LOG("ERROR [Config_Read] [" & ex.Message & "]", False, "", False)
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Writes a setting into the config file, replacing the key's line or adding one.
    ''' my_Section, my_Option and my_Option2 are kept for the callers; no caller gives them a meaning.
    ''' </summary>
    Public Sub Config_Save(ByVal my_Key As String, ByVal my_Value As String, ByVal my_Section As String, ByVal my_Option As Boolean, ByVal my_Option2 As Boolean)
        Try
            Dim lines As New List(Of String)
            If IO.File.Exists(PRG_Path & PRV_Config_File) Then lines.AddRange(IO.File.ReadAllLines(PRG_Path & PRV_Config_File))
            lines.RemoveAll(Function(line) line.StartsWith(my_Key & "="))
            lines.Add(my_Key & "=" & my_Value)
            IO.File.WriteAllLines(PRG_Path & PRV_Config_File, lines)
        Catch ex As Exception
            Update_LOG("ERROR [Config_Save] [" & ex.Message & "]", False, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Appends date, time and text as one line to the log file.
    ''' The last three parameters are kept for the callers; no caller gives them a meaning.
    ''' </summary>
    Public Sub Update_LOG(ByVal my_Text As String, ByVal my_Option As Boolean, ByVal my_File As String, ByVal my_Option2 As Boolean)
        Try
            IO.File.AppendAllText(PRG_Path & PRV_Log_File, Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & my_Text & Environment.NewLine)
        Catch ex As Exception
        End Try
    End Sub

    Public Function my_MsgBox(ByVal my_Text As String, ByVal my_Icon As MessageBoxIcon, ByVal my_YesNo As Boolean) As DialogResult
        Return MessageBox.Show(my_Text, PRG_Title, If(my_YesNo, MessageBoxButtons.YesNo, MessageBoxButtons.OK), my_Icon)
    End Function

    ''' <summary>
    ''' Settings and log are written in the program folder; when it cannot be written the program has to end.
    ''' </summary>
    Public Sub Admin_Rights_Check()
        Try
            IO.File.WriteAllText(PRG_Path & "write_test.tmp", "")
            IO.File.Delete(PRG_Path & "write_test.tmp")
        Catch ex As Exception
            my_MsgBox("The settings can't be saved in " & PRG_Path & vbCrLf & vbCrLf & "Please start the program with administrator rights.", MessageBoxIcon.Error, False)
            PRG_Exit = True
        End Try
    End Sub
End Module
