Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the forms on the test's own thread, as their message loop would, and serves pages on
''' localhost for the HTTP checks.
''' </summary>
Module UI

    ''' <summary>
    ''' Pumps the window messages until the condition holds or the time runs out.
    ''' </summary>
    Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal intMs As Integer = 10000) As Boolean
        Dim swTime As Stopwatch = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Try
                If condition() Then Return True
            Catch ex As IOException
            End Try
            Thread.Sleep(20)
        Loop While swTime.ElapsedMilliseconds < intMs
        Return False
    End Function

    ''' <summary>
    ''' Runs an action that opens modal windows (dialogs, message boxes) and hands each of them to
    ''' onModal, from a timer that ticks inside their own message loop. Returns those windows.
    ''' </summary>
    Function WhileModal(ByVal action As Action, ByVal onModal As Action(Of Form)) As List(Of Form)
        Dim seen As New List(Of Form)
        Dim tmrModal As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler tmrModal.Tick, Sub()
                                      For Each frmOpen As Form In Application.OpenForms.Cast(Of Form).ToList()
                                          If frmOpen.Modal AndAlso frmOpen.Visible AndAlso Not seen.Contains(frmOpen) Then
                                              seen.Add(frmOpen)
                                              onModal(frmOpen)
                                          End If
                                      Next
                                  End Sub
        tmrModal.Start()
        Try
            action()
        Finally
            tmrModal.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>
    ''' Answers a message box by clicking its button with the given caption.
    ''' </summary>
    Sub Answer(ByVal frmBox As Form, ByVal strCaption As String)
        frmBox.Controls.OfType(Of Button)().First(Function(btnAnswer) btnAnswer.Text.Replace("&", "") = strCaption).PerformClick()
    End Sub

    Function PrivateField(ByVal objForm As Object, ByVal strName As String) As Object
        Return objForm.GetType().GetField(strName, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(objForm)
    End Function

    Function TempFolder() As String
        Dim strPath As String = Path.Combine(Path.GetTempPath(), "pg2007-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(strPath)
        Return strPath
    End Function

    ''' <summary>
    ''' A URL on localhost where nothing listens, so that a request to it fails at once.
    ''' </summary>
    Function ClosedUrl() As String
        Dim objListener As New TcpListener(IPAddress.Loopback, 0)
        objListener.Start()
        Dim intPort As Integer = CType(objListener.LocalEndpoint, IPEndPoint).Port
        objListener.Stop()
        Return "http://localhost:" & intPort & "/"
    End Function

    ''' <summary>
    ''' Serves on localhost the text of each request's path as the page, so Url & "150" returns
    ''' "150".
    ''' </summary>
    Class PageServer
        Implements IDisposable

        ReadOnly objListener As New HttpListener
        Public ReadOnly Url As String

        Sub New()
            Url = ClosedUrl()
            objListener.Prefixes.Add(Url)
            objListener.Start()
            objListener.BeginGetContext(AddressOf Serve, Nothing)
        End Sub

        Private Sub Serve(ByVal arResult As IAsyncResult)
            Try
                Dim objContext As HttpListenerContext = objListener.EndGetContext(arResult)
                objListener.BeginGetContext(AddressOf Serve, Nothing)
                Dim bytBody() As Byte = Text.Encoding.ASCII.GetBytes(objContext.Request.Url.AbsolutePath.Trim("/"c))
                objContext.Response.OutputStream.Write(bytBody, 0, bytBody.Length)
                objContext.Response.Close()
            Catch ex As Exception
            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            objListener.Close()
        End Sub
    End Class

End Module
