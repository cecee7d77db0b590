' Dialog form that dials a number through a modem on a serial port when it loads and hangs up when
' it closes. Callers set the phone, port, area code, outside-line and prefix fields before showing
' it, since Load reads them straight away. m_phone decides whether the dial command carries the
' long-distance prefix or a cleaned local number. Every close path goes through FormClosing, which
' reopens the port and sends the hang-up command.
Imports System.IO.Ports

Namespace Library
Public Class ballon_Dialing


    Friend Cancelled As Boolean = False
    Private WithEvents serialPort As New SerialPort
    Public PhoneNumber As String = ""
    Public SerialPortName As String = ""
    Public AreaCode As String = ""
    Public OutsideLine As String = ""
    Public PrefixLongDistance As String = ""
    Private m_phone As New cls_PhoneNumber


    Private Sub _SerialPortDialer(ByVal PortName As String, ByVal PhoneNumber As String)


        ' open the serial port

        If serialPort.IsOpen Then serialPort.Close()
        ' The port is closed first because a SerialPort's PortName cannot be changed while it is
        ' open.
        Try
            With serialPort
                .PortName = PortName
            End With
            serialPort.Open()
        Catch ex As Exception
            MsgBox(ex.ToString)
            LabelX_Port.ForeColor = Color.Coral
            LabelX_Port.Text = ex.Message
            Exit Sub
        End Try

        Try

            'L2
            'M1
            'ATDT 9,1972...

            If m_phone.local(AreaCode, PhoneNumber) = True Then
                ' When local returns True, the prefix and full number are sent. Either way the
                ' command ends with CR LF so the modem acts on it.
                serialPort.Write("L2M1ATDT" & OutsideLine & PrefixLongDistance & PhoneNumber & vbCrLf)
            Else 'local call
                serialPort.Write("L2M1ATDT" & OutsideLine & m_phone.CleanLocalNumber(PhoneNumber, AreaCode) & vbCrLf)
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub _SerialPortHangUp(ByVal PortName As String)

        ' close serial port if open
        If serialPort.IsOpen Then serialPort.Close()
        Try
            ' Reopens with the PortName set by the dialer; the parameter does not change the port.
            serialPort.Open()
        Catch ex As Exception
            LabelX_Port.ForeColor = Color.Coral
            LabelX_Port.Text = ex.Message
        End Try

        Try
            ' hangup
            serialPort.Write("ATH0" & vbCrLf)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub


    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub rbtn_Connected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Connected.Click
        ' OK tells the caller the call connected, yet closing still runs the hang-up in
        ' FormClosing.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub ballon_Dialing_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The hang-up is sent on every close, including after a connected result.
        _SerialPortHangUp(SerialPortName)
        'release bug Unhandled Exception: System.IO.IOException: Access to the port 'COM4' is denied.
        If serialPort.IsOpen Then serialPort.Close()

    End Sub


    '//
    '//dialing...
    '//

    Private Sub ballon_Dialing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.CaptionText = PhoneNumber
        Me.LabelX_Port.Text = "Using port " & SerialPortName

        _SerialPortDialer(SerialPortName, PhoneNumber)

    End Sub


End Class
End Namespace
