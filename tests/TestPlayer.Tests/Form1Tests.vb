''' <summary>
''' Form1 as the program makes it, with doubles of the two controls handed in where ActiveX and
''' COM would hand in the native ones: the player as the host's control, the platform object as
''' LoginObj, whose WithEvents hook-up gives the double Form1's response handler.
''' </summary>
Public Class Form1Tests
    ''' <summary>
    ''' Form1's controls and its LoginObj property are not public, so every lookup on Form1 and on
    ''' the ActiveX host goes through these flags.
    ''' </summary>
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private ReadOnly form As New Form1()
    Private ReadOnly player As New Recorder(GetType(TPPlayerLib.ITPPlayerAtl))
    Private ReadOnly platform As New Recorder(GetType(PlatInterfaceLib.PlatInterActive))
    ''' <summary>
    ''' This is the handler Form1 registered on the platform double. Calling it plays the part of
    ''' the platform raising its response event.
    ''' </summary>
    Private ReadOnly respond As PlatInterfaceLib._IPlatInterActiveEvents_OnInterfaceXMLRespEventHandler

    Public Sub New()
        AttachPlayer(player.GetTransparentProxy())
        ' Setting LoginObj through its property makes Form1 attach its response handler. The
        ' attachment reaches the recorder as the single add_OnInterfaceXMLResp call, and that
        ' call's only argument is the handler.
        GetType(Form1).GetProperty("LoginObj", Hidden).SetValue(form, platform.GetTransparentProxy())
        Assert.Equal("add_OnInterfaceXMLResp", platform.Calls.Single().Split("("c)(0))
        respond = DirectCast(platform.Arguments(0)(0), PlatInterfaceLib._IPlatInterActiveEvents_OnInterfaceXMLRespEventHandler)
        ' Only the call list is cleared. Each test then sees just its own calls, while the stored
        ' handler argument stays in place.
        platform.Calls.Clear()
    End Sub

    Private Sub AttachPlayer(ByVal control As Object)
        Dim host As Object = GetType(Form1).GetProperty("AxTPPlayerAtl1", Hidden).GetValue(form)
        ' Replacing the host's ocx field sends every player call the form makes to the recorder.
        ' Passing Nothing leaves the host with no control.
        GetType(AxTPPlayerLib.AxTPPlayerAtl).GetField("ocx", Hidden).SetValue(host, control)
    End Sub

    Private Sub Click(ByVal button As String)
        Dim control As Object = GetType(Form1).GetProperty(button, Hidden).GetValue(form)
        ' OnClick is protected. Invoking it raises Click just as a user's click would.
        GetType(Control).GetMethod("OnClick", Hidden).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs the action, closes the message box it opens, and returns that box's text.</summary>
    Private Function MessageShownBy(ByVal action As Action) As String
        Dim text As String = Nothing
        ' The message box is modal, so action blocks inside the box's message loop. The timer
        ' ticks on that loop, reads the text and closes the box, which lets action return. If no
        ' box opens, the result stays Nothing.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                    If box IsNot Nothing Then
                        ' The timer is stopped before the box closes, so later ticks cannot pick
                        ' up another box.
                        timer.Stop()
                        text = CStr(box.GetType().GetField("msgbox_text", Hidden).GetValue(box))
                        box.Close()
                    End If
                End Sub
            timer.Start()
            action()
        End Using
        Return text
    End Function

    <Fact>
    Public Sub TheProgramStartsWithItsMainWindow()
        ' Runs the built program under mono with its output captured, so a failure message can
        ' show what the program wrote.
        Dim info As New Diagnostics.ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TestPlayer.exe") & """") With {
            .UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardOutput = True}
        Using program As Diagnostics.Process = Diagnostics.Process.Start(info)
            Dim ended As Boolean = program.WaitForExit(5000)
            If Not ended Then program.Kill()
            ' A main window keeps the program running. Exiting within five seconds fails the test,
            ' and the process is killed first so the output reads can finish.
            Assert.False(ended, program.StandardOutput.ReadToEnd() & program.StandardError.ReadToEnd())
        End Using
    End Sub

    <Fact>
    Public Sub LoadCreatesThePlatformObject()
        Try
            GetType(Form).GetMethod("OnLoad", Hidden).Invoke(form, {EventArgs.Empty})
            Assert.IsType(Of PlatInterfaceLib.PlatInterActiveClass)(GetType(Form1).GetProperty("LoginObj", Hidden).GetValue(form))
        Catch ex As TargetInvocationException
            ' Without Windows there is no COM: creating the control reaches for ole32, and fails there.
            Assert.IsType(Of DllNotFoundException)(ex.InnerException)
            Assert.Contains("ole32", ex.InnerException.Message)
        End Try
    End Sub

    <Fact>
    Public Sub LoginShowsWhatThePlatformAnswers()
        platform.Returns("LoginPlat") = "logged in"
        Assert.Equal("logged in", MessageShownBy(Sub() Click("Button1")))
        Assert.Equal({"LoginPlat(demo,0,192.168.88.132,20001,1)"}, platform.Calls)
    End Sub

    <Fact>
    Public Sub PlayInvitesTheDeviceOnThePlayersBindPort()
        ' The third argument of the invite is expected to echo this port, 6000.
        player.Returns("GetBindPort") = 6000
        Click("Button2")
        Assert.Equal({"InviteDeviceMonitor(86002S1287133910,0,6000,0)"}, platform.Calls)
    End Sub

    <Fact>
    Public Sub PlayWithoutAPlayerShowsTheErrorAndInvitesNothing()
        AttachPlayer(Nothing)
        Dim expected As New AxHost.InvalidActiveXStateException("GetBindPort", AxHost.ActiveXInvokeKind.MethodInvoke)
        ' With no control behind the host, GetBindPort fails. The test expects that exception's
        ' message in a box.
        Assert.Equal(expected.Message, MessageShownBy(Sub() Click("Button2")))
        Assert.Empty(platform.Calls)
    End Sub

    <Fact>
    Public Sub AnswerEightyOneSetsUpTheStream()
        respond(81, 0, "<Resp VideoParam=""abc"" VideoParamLen=""3"" nTransPro=""1"" SrcInst=""7"" MediaSendPort=""9000"" VSSCmdIP=""-1062731644"" LocalPort=""8000""/>")
        ' VSSCmdIP -1062731644 plus 2^32 gives 3232235652, the same 32 bits read as unsigned.
        Assert.Equal({"Stop()", "SetupDecode(abc,3,0)", "SetConnectType(1)", "SetVideoParameter(0,8000,3232235652,9000,7)", "SetDrawBorder(0)", "Play()"}, player.Calls)
    End Sub

    <Fact>
    Public Sub AnswerWithoutTransportOrAddressConnectsTypeZeroAndStillPlays()
        respond(81, 0, "<Resp VideoParam=""abc"" VideoParamLen=""3"" SrcInst=""7"" MediaSendPort=""9000"" LocalPort=""8000""/>")
        ' Without nTransPro and VSSCmdIP, the connect type is expected to be 0 and
        ' SetVideoParameter is skipped, while playback still starts.
        Assert.Equal({"Stop()", "SetupDecode(abc,3,0)", "SetConnectType(0)", "SetDrawBorder(0)", "Play()"}, player.Calls)
    End Sub

    <Fact>
    Public Sub OtherAnswersLeaveThePlayerAlone()
        ' An answer other than 81 is expected to make no player call.
        respond(80, 0, "<Resp VideoParam=""abc"" VideoParamLen=""3""/>")
        Assert.Empty(player.Calls)
    End Sub
End Class
