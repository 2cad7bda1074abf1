' Connects a platform interface object to a player control on a form. Button1 logs in to the
' platform, and Button2 invites a device to stream to the player's bind port. The platform's XML
' reply with code 81 then sets up the player and starts playback. LoginObj is created on Load, so
' both buttons and the handler need Load to have run first.
Option Explicit On
Imports System.Xml
Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' WithEvents routes this object's XML responses into LoginObj_OnInterfaceXMLResp.
    ''' </summary>
    Friend WithEvents LoginObj As PlatInterfaceLib.PlatInterActive

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoginObj = New PlatInterfaceLib.PlatInterActive
    End Sub

    Private Sub LoginObj_OnInterfaceXMLResp(ByVal nCode As Integer, ByVal nDataLen As Integer, ByVal XmlData As String) Handles LoginObj.OnInterfaceXMLResp
        Dim xmlReader As XmlTextReader
        ' Only code 81 is acted on; every other response code is ignored.
        If nCode = 81 Then
            Try
                ' If the string cannot be opened as an element fragment, the event is silently
                ' dropped.
                xmlReader = New XmlTextReader(XmlData, XmlNodeType.Element, Nothing)
            Catch ex As Exception
                Exit Sub
            End Try
            ' Moves onto the first element so GetAttribute reads that element's attributes.
            xmlReader.Read()
            Dim Param As String
            Dim ParamLen As Integer
            Dim nTransPro As String
            Dim SrcInst As String
            Dim MediaSendPort As String
            Dim VSSCmdIP As String
            Dim LocalPort As String
            Param = xmlReader.GetAttribute("VideoParam")
            ParamLen = Integer.Parse(xmlReader.GetAttribute("VideoParamLen"))
            nTransPro = xmlReader.GetAttribute("nTransPro")
            ' Playback stops before the decoder is set up again with the new parameters.
            AxTPPlayerAtl1.Stop()
            AxTPPlayerAtl1.SetupDecode(Param, ParamLen, 0)
            ' Only an exact "1" selects connect type 1, and a missing or other value gives 0.
            If nTransPro = "1" Then
                AxTPPlayerAtl1.SetConnectType(1)
            Else
                AxTPPlayerAtl1.SetConnectType(0)
            End If
            SrcInst = xmlReader.GetAttribute("SrcInst")
            MediaSendPort = xmlReader.GetAttribute("MediaSendPort")
            VSSCmdIP = xmlReader.GetAttribute("VSSCmdIP")
            LocalPort = xmlReader.GetAttribute("LocalPort")
            Try
                Dim ipValue As Long
                ipValue = Long.Parse(VSSCmdIP)
                ' The address arrives as a signed decimal, so a negative value is shifted into
                ' unsigned 32-bit range; for example, -1 becomes 4294967295 and CUInt then accepts
                ' it.
                If ipValue < 0 Then
                    ipValue = 4294967296 + ipValue
                End If
                ' If any parse fails, this call is skipped, but the border and Play steps still
                ' run.
                AxTPPlayerAtl1.SetVideoParameter(0, UInteger.Parse(LocalPort), CUInt(ipValue), UInteger.Parse(MediaSendPort), UInteger.Parse(SrcInst))
            Catch ex As Exception
            End Try

            AxTPPlayerAtl1.SetDrawBorder(0)
            AxTPPlayerAtl1.Play()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim res As String
        res = LoginObj.LoginPlat("demo", "0", "192.168.88.132", 20001, 1)

        MsgBox(res)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim bindPort As Integer
        Try
            ' If reading the bind port fails, the error is shown and no invite is sent.
            bindPort = AxTPPlayerAtl1.GetBindPort()
        Catch ex As Exception
            MsgBox(ex.Message)
            Return
        End Try

        LoginObj.InviteDeviceMonitor("86002S1287133910", 0, bindPort, 0)
    End Sub
End Class
