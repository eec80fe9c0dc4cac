Module Module_Web
    ''' <summary>
    ''' Set by WEB_Verify_MD5_EXE when the web site answers that this exe is genuine.
    ''' </summary>
    Private PRV_EXE_Genuine As Boolean = False

    ''' <summary>
    ''' Reads a page of the program's web site as text; errors go to the caller.
    ''' </summary>
    Private Function WEB_Read(ByVal my_Page As String) As String
        Dim request As Net.WebRequest = Net.WebRequest.Create(PRG_Web_Site & my_Page)
        request.Timeout = 10000
        Using response As Net.WebResponse = request.GetResponse()
            Using reader As New IO.StreamReader(response.GetResponseStream())
                Return reader.ReadToEnd.Trim
            End Using
        End Using
    End Function

    Public Sub WEB_Open(ByVal my_Page As String)
        Process.Start(PRG_Web_Site & my_Page)
    End Sub

    ''' <summary>
    ''' Starts Form_Main's Timer_Update, which checks for a new version or, with my_OnlyStats, only sends the stats.
    ''' </summary>
    Public Sub PRG_CheckUpdates(ByVal my_OnlyStats As Boolean)
        GLB_Timer_CK_onlyStats = my_OnlyStats
        GLB_Timer_CK_count = 0
        Form_Main.Timer_Update.Interval = 2000
        Form_Main.Timer_Update.Enabled = True
    End Sub

    ''' <summary>
    ''' Compares the newest version on the web site with this one and offers the download.
    ''' Returns False when the site could not be reached. my_Second is kept for the callers; no caller gives it a meaning.
    ''' </summary>
    Public Function WEB_CheckUpdate(ByVal my_Silent As Boolean, ByVal my_Second As Object) As Boolean
        Try
            Dim newVersion As New Version(WEB_Read("version.txt"))
            If newVersion > My.Application.Info.Version Then
                If my_MsgBox("The new version " & newVersion.ToString & " is available." & vbCrLf & vbCrLf & "Do you want to download it now?", MessageBoxIcon.Question, True) = DialogResult.Yes Then
                    WEB_Open("download.html")
                    ' The program closes a few seconds later, so the new version can be installed.
                    Form_Main.Timer_Close.Enabled = True
                End If
            ElseIf Not my_Silent Then
                my_MsgBox("This is the latest version.", MessageBoxIcon.Information, False)
            End If
            Return True
        Catch ex As Exception
            Update_LOG("ERROR [WEB_CheckUpdate] [" & ex.Message & "]", False, "", False)
            Return False
        End Try
    End Function

    Public Function WEB_Generate_Stats_URL() As String
        Return PRG_Web_Site & "stats.html?prg=" & Uri.EscapeDataString(My.Application.Info.Title) & "&ver=" & Uri.EscapeDataString(My.Application.Info.Version.ToString) & "&reg=" & If(PRG_Donate, "Y", "N")
    End Function

    ''' <summary>
    ''' Asks the web site whether the MD5 of this exe is genuine; any other answer leaves PRG_Donate False.
    ''' </summary>
    Public Function WEB_Verify_MD5_EXE() As Boolean
        PRV_EXE_Genuine = False
        Try
            Dim md5 As String
            Using hasher As Security.Cryptography.MD5 = Security.Cryptography.MD5.Create(), exe As IO.Stream = IO.File.OpenRead(Application.ExecutablePath)
                md5 = BitConverter.ToString(hasher.ComputeHash(exe)).Replace("-", "").ToLower
            End Using
            PRV_EXE_Genuine = WEB_Read("verify_md5.txt?md5=" & md5) = "genuine"
        Catch ex As Exception
            Update_LOG("ERROR [WEB_Verify_MD5_EXE] [" & ex.Message & "]", False, "", False)
        End Try
        If Not PRV_EXE_Genuine Then PRG_Donate = False
        Return PRV_EXE_Genuine
    End Function

    ''' <summary>
    ''' Asks the web site whether this copy is registered and saves the answer in PRG_Donate_Last_State.
    ''' </summary>
    Public Sub Donate_Check(ByVal my_Days As Integer)
        Try
            PRG_Donate_Last_State = If(WEB_Read("register.txt?days=" & my_Days) = "Y", "Y", "N")
        Catch ex As Exception
            Update_LOG("ERROR [Donate_Check] [" & ex.Message & "]", False, "", False)
            PRG_Donate_Last_State = "E"
        End Try
        PRG_Donate = PRG_Donate_Last_State = "Y" And PRV_EXE_Genuine
        Config_Save("donateState", PRG_Donate_Last_State, "", False, True)
    End Sub
End Module
