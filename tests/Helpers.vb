Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts Form_Main as the program does (its default instance, shown) over a settings file written
''' by the test, and closes every window and removes settings and log afterwards.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable
    ' Form_Main_Load keeps settings and log beside the running exe, here the test host.
    Protected ReadOnly Folder As String = IO.Path.GetDirectoryName(Application.ExecutablePath) & IO.Path.DirectorySeparatorChar
    Protected Web As WebStandIn

    Protected Function Start(ParamArray settings() As String) As Global.Wordsland.Form_Main
        IO.File.WriteAllLines(Folder & "Wordsland.cfg", settings)
        Dim f = Global.Wordsland.My.MyProject.Forms.Form_Main
        f.Show()
        Web = New WebStandIn
        Global.Wordsland.PRG_Web_Site = Web.Site
        Return f
    End Function

    Protected Function Setting(key As String) As String
        Return IO.File.ReadAllLines(Folder & "Wordsland.cfg").Where(Function(l) l.StartsWith(key & "=")).Select(Function(l) l.Substring(key.Length + 1)).FirstOrDefault
    End Function

    Protected Function Log() As String
        Return If(IO.File.Exists(Folder & "Wordsland.log"), IO.File.ReadAllText(Folder & "Wordsland.log"), "")
    End Function

    Protected Function OpenForm(name As String) As Form
        Return Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Name = name)
    End Function

    ''' <summary>Raises a control's protected On... event method, as a click or a timer tick does.</summary>
    Protected Shared Sub Raise(target As Object, method As String, Optional args As EventArgs = Nothing)
        target.GetType.GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {If(args, EventArgs.Empty)})
    End Sub

    Protected Shared Sub Tick(timer As Timer, Optional times As Integer = 1)
        For i = 1 To times
            Raise(timer, "OnTick")
        Next
    End Sub

    ''' <summary>The grid cell at index row * 5 + column (the word boxes share the names, at 20 px).</summary>
    Protected Shared Function Cell(f As Form, index As Integer) As PictureBox
        Return f.Controls.OfType(Of PictureBox).First(Function(p) p.Name = index.ToString And p.Width = 50)
    End Function

    Protected Shared Sub Pick(f As Form, ParamArray cells() As Integer)
        For Each index In cells
            Raise(Cell(f, index), "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 25, 25, 0))
        Next
    End Sub

    Protected Shared Function Chart(f As Global.Wordsland.Form_Main) As String()
        Return f.ListView_Score.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form).ToList
            f.Dispose()
        Next
        If Web IsNot Nothing Then Web.Dispose()
        IO.File.Delete(Folder & "Wordsland.cfg")
        IO.File.Delete(Folder & "Wordsland.log")
    End Sub
End Class

''' <summary>
''' Answers every message box shown while it lives with one answer, keeping their texts.
''' </summary>
Public Class MessageBoxes
    Implements IDisposable
    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly Answer As DialogResult
    Private WithEvents Closer As New Timer With {.Interval = 50}

    Public Sub New(answer As DialogResult)
        Me.Answer = answer
        Closer.Start()
    End Sub

    Private Sub Closer_Tick(sender As Object, e As EventArgs) Handles Closer.Tick
        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType.Name = "MessageBoxForm").ToList
            Texts.Add(box.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
            box.DialogResult = Answer
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Closer.Dispose()
    End Sub
End Class

''' <summary>
''' Serves the files of stubs/web on a free port of 127.0.0.1, a page of Pages in place of its file,
''' and keeps every path asked for.
''' </summary>
Public Class WebStandIn
    Implements IDisposable
    Public ReadOnly Site As String
    Public ReadOnly Requests As New List(Of String)
    Public ReadOnly Pages As New Dictionary(Of String, String)
    Private ReadOnly Listener As New Net.HttpListener
    Private ReadOnly Folder As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "web")

    Public Sub New()
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Site = "http://127.0.0.1:" & CType(probe.LocalEndpoint, Net.IPEndPoint).Port & "/"
        probe.Stop()
        Listener.Prefixes.Add(Site)
        Listener.Start()
        Listener.BeginGetContext(AddressOf Answer, Nothing)
    End Sub

    Private Sub Answer(result As IAsyncResult)
        Try
            Dim context = Listener.EndGetContext(result)
            Listener.BeginGetContext(AddressOf Answer, Nothing)
            Dim page = context.Request.Url.AbsolutePath.TrimStart("/"c)
            SyncLock Requests
                Requests.Add(context.Request.Url.PathAndQuery)
            End SyncLock
            Dim body As Byte() = Nothing
            If Pages.ContainsKey(page) Then
                body = Text.Encoding.UTF8.GetBytes(Pages(page))
            ElseIf IO.File.Exists(IO.Path.Combine(Folder, page)) Then
                body = IO.File.ReadAllBytes(IO.Path.Combine(Folder, page))
            End If
            If body Is Nothing Then context.Response.StatusCode = 404 Else context.Response.OutputStream.Write(body, 0, body.Length)
            context.Response.Close()
        Catch ex As Exception
            ' The listener was stopped.
        End Try
    End Sub

    Public Function Asked(page As String) As Boolean
        SyncLock Requests
            Return Requests.Any(Function(r) r.StartsWith("/" & page))
        End SyncLock
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Listener.Close()
    End Sub
End Class
