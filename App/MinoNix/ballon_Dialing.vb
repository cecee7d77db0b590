' A modem dialing form: when it loads, it opens the named serial port and sends a tone-dial
' command for the stored number, then waits for the user to confirm the call. However the form
' closes, it sends a hang-up command and closes the port. The public fields must be set before the
' form is shown, because the load handler reads them to build the caption, the port label and the
' dial string.
Imports System.IO.Ports
Imports DevComponents.DotNetBar

Namespace MinoNix
Public Class ballon_Dialing

    'status if Cancel was pressed
    Friend Cancelled As Boolean = False
    Private WithEvents serialPort As New SerialPort
    Public PhoneNumber As String = ""
    Public SerialPortName As String = ""
    Public AreaCode As String = ""
    Public OutsideLine As String = ""
    Public PrefixLongDistance As String = ""
    Private m_phone As New cls_PhoneNumber

    ''' <summary>
    ''' Reopens the port, then builds the dial string: with OutsideLine "9" and PrefixLongDistance
    ''' "1", a long-distance number is sent as "L2M1ATDT91" plus the raw number, while a local one
    ''' gets only "9" plus the number as cleaned by cls_PhoneNumber against AreaCode.
    ''' </summary>
    Private Sub _SerialPortDialer(ByVal PortName As String, ByVal PhoneNumber As String)

        If serialPort.IsOpen Then
            serialPort.Close()
        End If

        Try
            With serialPort
                .PortName = PortName
            End With
            serialPort.Open()

        Catch ex As Exception
            MessageBoxEx.Show("Unable to open the serial port: " & PortName, "Dialing...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Closing here raises FormClosing, so the hang-up path still runs after a failed open.
            Me.Close()
            Exit Sub
        End Try

        Try

            If m_phone.IsLongDistance(AreaCode, PhoneNumber) Then
                serialPort.Write("L2M1ATDT" & OutsideLine & PrefixLongDistance & PhoneNumber & vbCrLf)
            Else
                serialPort.Write("L2M1ATDT" & OutsideLine & m_phone.CleanLocalNumber(PhoneNumber, AreaCode) & vbCrLf)
            End If

        Catch ex As Exception
            MessageBoxEx.Show("Unable to dial the number: " & OutsideLine & PrefixLongDistance & PhoneNumber, "Dialing...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Errors are reported on the label or in a message box rather than thrown, so closing the form
    ''' is never blocked.
    ''' </summary>
    Private Sub _SerialPortHangUp(ByVal PortName As String)

        If serialPort.IsOpen Then
            serialPort.Close()
        End If

        Try
            serialPort.Open()

        Catch ex As Exception
            LabelX_Port.ForeColor = Drawing.Color.Coral
            LabelX_Port.Text = ex.Message
        End Try

        Try
            serialPort.Write("ATH0" & vbCrLf)

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try


    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' OK tells the caller that the user confirmed the call went through.
    ''' </summary>
    Private Sub rbtn_Connected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Connected.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ballon_Dialing_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        _SerialPortHangUp(SerialPortName)
        If serialPort.IsOpen Then serialPort.Close()
    End Sub

    Private Sub ballon_Dialing_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        CaptionText = PhoneNumber
        LabelX_Port.Text = "Using port " & SerialPortName
        _SerialPortDialer(SerialPortName, PhoneNumber)
    End Sub
End Class
End Namespace
