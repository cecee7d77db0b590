Imports System.Net.Mail
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Namespace MinoNix
    ''' <summary>
    ''' Holds the settings for one outgoing SMTP server, fills them from a fixed table of named
    ''' presets, stores them with an account's credentials in a line-per-field text file, and turns
    ''' them into a System.Net.Mail.SmtpClient. Set_ByName maps a display name from Hosts to its
    ''' Set_ preset method, or to Set_Default for an unknown name; each preset first calls
    ''' Set_Default to reset every public field and then overrides what differs. Save and Load must
    ''' write and read the same nine lines in the same order, with the password passing through
    ''' Encrypt and Decrypt, which share the key, IV and the Transform helper. The public fields are
    ''' the shared state that Description and both Get_SMTPClient overloads read.
    ''' </summary>
    Public Class cls_SMTPClientSetting
        ''' <summary>
        ''' One provider object serves both directions; Encrypt and Decrypt each ask it for a new
        ''' transform built from m_key and m_iv.
        ''' </summary>
        Private m_des As New TripleDESCryptoServiceProvider
        Private m_utf8 As New UTF8Encoding
        ''' <summary>
        ''' The ASCII bytes of this literal are the TripleDES key; the provider accepts only 16- or
        ''' 24-byte keys, so text of another length makes CreateEncryptor and CreateDecryptor throw.
        ''' Decrypt uses the same bytes, so a password saved under one key cannot be read back under
        ''' another.
        ''' </summary>
        Private m_key() As Byte = Encoding.ASCII.GetBytes("KEY_PLACEHOLDER_24_BYTES")
        ''' <summary>
        ''' Eight ASCII bytes, matching the 8-byte TripleDES block size an IV must have; because key
        ''' and IV are both fixed, the same password always encrypts to the same Base64 text.
        ''' </summary>
        Private m_iv() As Byte = Encoding.ASCII.GetBytes("IV_PLACE")
        ''' <summary>
        ''' Set by every preset and by Load, shown first in Description, and written by Save as the
        ''' fourth line.
        ''' </summary>
        Public Name As String  ' descriptive name of the smtp host, which if blank defaults to "default"
        Public OutGoingHost As String  ' outgoing host name e.g. 'smtp-mail.outlook.com'
        ''' <summary>
        ''' Starts at 587 from Set_Default and is changed to 465 or 25 by some presets; Save stores
        ''' it as decimal text and Load converts it back.
        ''' </summary>
        Public PORT_SMTP_AUTH As Integer  ' port 587
        Public SSL As Boolean  ' true if the host is a secure host
        ''' <summary>
        ''' Only Get_SMTPClient with a user name and password reads this, to decide whether to
        ''' attach credentials.
        ''' </summary>
        Public Authentication As Boolean  ' sometimes set to "False"
        ''' <summary>
        ''' The mail domain the server serves; it is used by Description, Save and Load, and never
        ''' by either Get_SMTPClient overload.
        ''' </summary>
        Public URL As String
        ''' <summary>
        ''' The host constants other than HOST_DEFAULT serve at once as the display names from
        ''' Hosts, the Case keys in Set_ByName and the Name values presets assign and Save stores;
        ''' changing one string changes all three, and a Name saved earlier with the old text would
        ''' reach Case Else if passed to Set_ByName.
        ''' </summary>
        Private Const HOST_ONEANDONE As String = "1 And 1"
        Private Const HOST_ADELPHIA As String = "Adelphia Cable"
        Private Const HOST_AIRMAIL As String = "Airmail"
        Private Const HOST_AOL As String = "AOL"
        Private Const HOST_ATT As String = "AT&T"
        Private Const HOST_ATT_BROADBAND As String = "ATT Broadband Internet"
        Private Const HOST_ATT_WORLDNET As String = "ATT WorldNet"
        Private Const HOST_BELL_ATLANTIC As String = "Bell Atlantic"
        Private Const HOST_BLUELIGHT As String = "Bluelight"
        Private Const HOST_BLUEWIN As String = "Bluewin"
        Private Const HOST_BSNL As String = "BSNL"
        Private Const HOST_BT_INTERNET As String = "BT Internet"
        Private Const HOST_CLARA As String = "Clara.net"
        Private Const HOST_COMCAST As String = "Comcast"
        Private Const HOST_DEFAULT As String = "Default"
        Private Const HOST_EARTHLINK As String = "EarthLink"
        Private Const HOST_FRONTIER As String = "Frontier"
        Private Const HOST_GMAIL As String = "Gmail"
        Private Const HOST_GMX As String = "Gmx"
        Private Const HOST_HOTMAIL As String = "Hotmail"
        Private Const HOST_HOTPOP As String = "HotPop"
        Private Const HOST_ICLOUD As String = "iCloud"
        Private Const HOST_INBOX As String = "Inbox.com"
        Private Const HOST_LIBERO As String = "Libero"
        Private Const HOST_LIVE As String = "Live"
        Private Const HOST_LYCOS As String = "Lycos"
        Private Const HOST_MAIL As String = "Mail.com"
        Private Const HOST_ME As String = "Me.com"
        Private Const HOST_MOBILE As String = "Mobile Me"
        Private Const HOST_O2 As String = "O2"
        Private Const HOST_ORANGE As String = "Orange"
        Private Const HOST_OUTLOOK As String = "Outlook.com"
        Private Const HOST_PRODIGY As String = "Prodigy"
        Private Const HOST_RCN As String = "RCN.com"
        Private Const HOST_ROADRUNNER As String = "RoadRunner"
        Private Const HOST_SANCHAMET As String = "Sanchamet"
        Private Const HOST_SBC As String = "SBC Global"
        Private Const HOST_SKY As String = "Sky.com"
        Private Const HOST_SWB As String = "Southwest Bell "
        Private Const HOST_SUDDENLINK As String = "SuddenLink"
        Private Const HOST_SYMPATICO As String = "Sympatico"
        Private Const HOST_TALK As String = "TalkTalk "
        Private Const HOST_TISCALI As String = "Tiscali"
        Private Const HOST_TIN As String = "Tin"
        Private Const HOST_WINDSTREAM As String = "Windstream"
        Private Const HOST_YAHOO_UK As String = "Yahoo UK"
        Private Const HOST_YAHOO As String = "Yahoo"
        Private Const HOST_VERIZON As String = "Verizon"
        Private Const HOST_VIRGIN As String = "Virgin Media"
        Private Const HOST_ZOHO As String = "Zoho Mail"
        ''' <summary>
        ''' Starts with the same Name, port, SSL, Authentication and URL as Set_Default but leaves
        ''' OutGoingHost as Nothing, so Get_SMTPClient throws until a preset, Load or the caller
        ''' sets a host.
        ''' </summary>
        Public Sub New()
            Name = HOST_DEFAULT
            PORT_SMTP_AUTH = 587
            SSL = False
            Authentication = True
            URL = ""
        End Sub
        ''' <summary>
        ''' Writes nine lines in this fixed order: user account, encrypted password, from address,
        ''' Name, OutGoingHost, URL, port, SSL, Authentication; Load reads them back by position, so
        ''' adding, removing or reordering a line here must be mirrored there, and no value may
        ''' contain a line break. The first write passes False to replace any existing file and
        ''' every later write appends. A Nothing field, such as OutGoingHost after the constructor,
        ''' is written as an empty line and comes back from Load as an empty string. Booleans are
        ''' written as True or False, which Boolean.Parse accepts.
        ''' </summary>
        Public Function Save(ByVal Path As String, ByVal UserAccount As String, ByVal Password As String, ByVal FromEmail As String) As Boolean
            Dim Success As Boolean = False
            Dim FileNo As Integer = FreeFile()
            ' one line required for each and every data item 
            ' File write line only allows one string
            ' username
            My.Computer.FileSystem.WriteAllText(Path, UserAccount + ControlChars.NewLine, False)
            ' followed by an encrypted password
            My.Computer.FileSystem.WriteAllText(Path, Encrypt(Password) + ControlChars.NewLine, True)
            ' From email address 
            My.Computer.FileSystem.WriteAllText(Path, FromEmail + ControlChars.NewLine, True)
            ' name
            My.Computer.FileSystem.WriteAllText(Path, Name + ControlChars.NewLine, True)
            ' outgoing host
            My.Computer.FileSystem.WriteAllText(Path, OutGoingHost + ControlChars.NewLine, True)
            ' URL
            My.Computer.FileSystem.WriteAllText(Path, URL + ControlChars.NewLine, True)
            ' port
            My.Computer.FileSystem.WriteAllText(Path, PORT_SMTP_AUTH.ToString + ControlChars.NewLine, True)
            ' ssl
            My.Computer.FileSystem.WriteAllText(Path, SSL.ToString + ControlChars.NewLine, True)
            ' authentication
            My.Computer.FileSystem.WriteAllText(Path, Authentication & ControlChars.NewLine, True)
            ' Reached only when every write succeeded; a failing write throws to the caller
            ' instead of giving False, so whenever the method returns the result is True.
            Success = True
            Return Success
        End Function
        ''' <summary>
        ''' Reads the nine lines in the order Save wrote them, returning the account, decrypted
        ''' password and from address through the ByRef arguments and loading the rest into this
        ''' instance's fields. Fields are assigned one by one, so if a later line is missing or
        ''' malformed the exception leaves the earlier fields already overwritten.
        ''' </summary>
        Public Function Load(ByVal Path As String, ByRef SavedUserAccount As String, ByRef SavedPassword As String, ByRef SavedFromEmail As String) As Boolean
            Dim Success As Boolean = False
            Dim Reader As StreamReader = My.Computer.FileSystem.OpenTextFileReader(Path)
            SavedUserAccount = Reader.ReadLine()
            ' Decrypt expects the Base64 text Save produced; a line that is not valid Base64
            ' throws FormatException, and a missing line, where ReadLine returns Nothing, throws
            ' from Convert.FromBase64String.
            SavedPassword = Decrypt(Reader.ReadLine())
            SavedFromEmail = Reader.ReadLine()
            Name = Reader.ReadLine()
            OutGoingHost = Reader.ReadLine()
            URL = Reader.ReadLine()
            ' The port line must be an integer in text form, such as 465; an empty line, for
            ' example from a hand-edited file, raises InvalidCastException.
            PORT_SMTP_AUTH = CType(Reader.ReadLine(), Integer)
            ' Boolean.Parse accepts True or False in any letter case with surrounding white space;
            ' any other text throws FormatException and Nothing throws ArgumentNullException.
            SSL = Boolean.Parse(Reader.ReadLine())
            Authentication = Boolean.Parse(Reader.ReadLine())
            Reader.Close()
            Success = True
            Return Success
        End Function
        ''' <summary>
        ''' Turns the password into Base64 text that fits on one line of the file: UTF-8 bytes,
        ''' TripleDES with the fixed key and IV, then Base64. With the provider's default padding, 5
        ''' ASCII characters become one 8-byte block and 12 Base64 characters, while exactly 8
        ''' characters get a whole extra padding block, giving 16 bytes and 24 characters.
        ''' </summary>
        Private Function Encrypt(text As String) As String
            'convert the text to be encrypted to an array of bytes, using UTF8 encoding
            Dim bytes() As Byte = m_utf8.GetBytes(text)
            ' A new encryptor is created on each call, so no cipher state carries over from one
            ' password to the next.
            Dim result() As Byte = Transform(bytes, m_des.CreateEncryptor(m_key, m_iv))
            'return the encrypted data as a base64 encoded string
            Return Convert.ToBase64String(result)
        End Function
        ''' <summary>
        ''' Reverses Encrypt step by step; it recovers only text encrypted with the same m_key and
        ''' m_iv, and reads the output bytes as UTF-8 to match the encoding Encrypt used.
        ''' </summary>
        Private Function Decrypt(text As String) As String
            'convert the text to be decrypted, from a base64 string, to an array of bytes
            Dim bytes() As Byte = Convert.FromBase64String(text)
            ' On this path the padding Encrypt added is removed when Transform flushes the final
            ' block, so the byte count returned is the original UTF-8 length.
            Dim result() As Byte = Transform(bytes, m_des.CreateDecryptor(m_key, m_iv))
            'return the decrypted data as string
            Return m_utf8.GetString(result)
        End Function
        ''' <summary>
        ''' Runs the input through the given encryptor or decryptor by writing it into a
        ''' CryptoStream over a MemoryStream and then copying out everything the memory stream
        ''' received. Encrypt and Decrypt differ only in the transform they pass in.
        ''' </summary>
        Private Function Transform(input() As Byte, CryptoTransform As ICryptoTransform) As Byte()
            'create the necessary streams
            Dim memStream As New MemoryStream()
            ' In Write mode each byte written to cryptStream is transformed and pushed into
            ' memStream, which collects the whole output.
            Dim cryptStream As New CryptoStream(memStream, CryptoTransform, CryptoStreamMode.Write)
            'transform the bytes as requested
            cryptStream.Write(input, 0, input.Length)
            Try
                ' Emits the last block: the padded final block when encrypting, or the final block
                ' with its padding stripped when decrypting; until this runs memStream lacks the
                ' tail of the output.
                cryptStream.FlushFinalBlock()
            Catch ex As Exception
                ' this should fail sometimes, because you're not using a block...
            End Try
            'Read the memory stream and convert it back into byte array
            memStream.Position = 0
            ' Sized from what the stream actually holds, so the array is exactly the output
            ' length, for example 16 bytes after encrypting an 8-byte input; the position was
            ' rewound first so reading starts at the first byte.
            Dim result(memStream.Length - 1) As Byte
            ' A MemoryStream returns every requested byte it holds in one Read, so a single call
            ' fills the array.
            memStream.Read(result, 0, result.Length)
            'close and release the streams
            Try
                memStream.Close()
                cryptStream.Close()
            Catch ex As Exception
                ' I think this fails depending what sequence the streams are closed
            End Try
            'hand back the encrypted buffer
            Return result
        End Function
        ''' <summary>
        ''' Builds a one-line summary from Name, adding the server clause only when OutGoingHost has
        ''' text and the domain clause only when URL has text. For example, Name A, host h and a
        ''' blank URL give "A: SMTP server is h"; with a blank host but URL d the result is "A and
        ''' serves outgoing email for addresses like AnyName@d".
        ''' </summary>
        Public Function Description() As String
            Dim Result As String = Name
            If Not String.IsNullOrWhiteSpace(OutGoingHost) Then Result += ": SMTP server is " + OutGoingHost
            If Not String.IsNullOrWhiteSpace(URL) Then Result += " and serves outgoing email for addresses like AnyName@" + URL
            Return Result
        End Function
        ''' <summary>
        ''' Dispatches a display name to its preset method; every name Hosts returns has a Case
        ''' here. Any other text reaches Set_Default, which uses the text as Name and leaves the
        ''' server blank, so a caller can name a custom server this way.
        ''' </summary>
        Public Sub Set_ByName(ByVal SMTPHost As String)
            Select Case SMTPHost
                Case HOST_ADELPHIA
                    Set_Adelphia()
                Case HOST_AIRMAIL
                    Set_Airmail()
                Case HOST_AOL
                    Set_AOL()
                Case HOST_ATT
                    Set_ATT()
                Case HOST_ATT_BROADBAND
                    Set_ATT_Broadband()
                Case HOST_ATT_WORLDNET
                    Set_ATT_Worldnet()
                Case HOST_BELL_ATLANTIC
                    Set_Bell_Atlantic()
                Case HOST_BLUELIGHT
                    Set_BlueLight()
                Case HOST_BLUEWIN
                    Set_Bluewin()
                Case HOST_BSNL
                    Set_BSNL()
                Case HOST_BT_INTERNET
                    Set_BT()
                Case HOST_CLARA
                    Set_Clara()
                Case HOST_COMCAST
                    Set_Comcast()
                Case HOST_EARTHLINK
                    Set_Earthlink()
                Case HOST_FRONTIER
                    Set_Frontier()
                Case HOST_GMAIL
                    Set_Gmail()
                Case HOST_GMX
                    Set_GMX()
                Case HOST_HOTMAIL
                    Set_Hotmail()
                Case HOST_HOTPOP
                    Set_HotPop()
                Case HOST_ICLOUD
                    Set_iCloud()
                Case HOST_INBOX
                    Set_Inbox()
                Case HOST_LIBERO
                    Set_Libero()
                Case HOST_LIVE
                    Set_Live()
                Case HOST_LYCOS
                    Set_Lycos()
                Case HOST_MAIL
                    Set_MailDotCom()
                Case HOST_ME
                    Set_Me()
                Case HOST_MOBILE
                    Set_Mobile_Me()
                Case HOST_O2
                    Set_O2()
                Case HOST_ONEANDONE
                    Set_OneAndOne()
                Case HOST_ORANGE
                    Set_Orange()
                Case HOST_OUTLOOK
                    Set_OutlookDotCom()
                Case HOST_PRODIGY
                    Set_Prodigy()
                Case HOST_RCN
                    Set_RCN()
                Case HOST_ROADRUNNER
                    Set_RoadRunner()
                Case HOST_SANCHAMET
                    Set_Sanchamet()
                Case HOST_SBC
                    Set_SBC_Global()
                Case HOST_SKY
                    Set_Sky()
                Case HOST_SUDDENLINK
                    Set_SuddenLink()
                Case HOST_SWB
                    Set_SouthwestBell()
                Case HOST_SYMPATICO
                    Set_Sympatico()
                Case HOST_TALK
                    Set_TalkTalk()
                Case HOST_TIN
                    Set_Tin()
                Case HOST_TISCALI
                    Set_Tiscali()
                Case HOST_VERIZON
                    Set_Verizon()
                Case HOST_VIRGIN
                    Set_Virgin()
                Case HOST_WINDSTREAM
                    Set_Windstream()
                Case HOST_YAHOO
                    Set_Yahoo()
                Case HOST_YAHOO_UK
                    Set_Yahoo_UK()
                Case HOST_ZOHO
                    Set_Zoho()
                ' HOST_DEFAULT has no Case of its own and lands here too: passing "Default" gives
                ' Name "Default" through Set_Default's argument, and a blank or whitespace-only
                ' string falls back to the same Name. Passing "MyServer" gives Name "MyServer",
                ' port 587, and empty host and URL.
                Case Else : Set_Default(SMTPHost)
            End Select
        End Sub
        ''' <summary>
        ''' Returns the selectable preset names, every host constant except HOST_DEFAULT, each as
        ''' both key and value. SortedList keeps its keys ordered by the default string comparer, so
        ''' the order of the array does not affect the order callers see.
        ''' </summary>
        Public Function Hosts() As SortedList(Of String, String)
            Dim MailHosts() As String = {HOST_ADELPHIA, HOST_AIRMAIL, HOST_AOL, HOST_ATT, HOST_ATT_BROADBAND, HOST_ATT_WORLDNET,
                                         HOST_BELL_ATLANTIC, HOST_BLUELIGHT, HOST_BLUEWIN, HOST_BSNL, HOST_BT_INTERNET,
                                         HOST_CLARA, HOST_COMCAST, HOST_EARTHLINK, HOST_FRONTIER, HOST_GMAIL, HOST_GMX,
                                         HOST_HOTMAIL, HOST_HOTPOP, HOST_ICLOUD, HOST_INBOX, HOST_LIBERO, HOST_LIVE, HOST_LYCOS,
                                         HOST_MAIL, HOST_ME, HOST_MOBILE, HOST_O2, HOST_ONEANDONE, HOST_ORANGE, HOST_OUTLOOK,
                                         HOST_PRODIGY, HOST_RCN, HOST_ROADRUNNER, HOST_SANCHAMET, HOST_SBC, HOST_SKY, HOST_SUDDENLINK,
                                         HOST_SWB, HOST_SYMPATICO, HOST_TALK, HOST_TIN, HOST_TISCALI, HOST_VERIZON, HOST_VIRGIN,
                                         HOST_WINDSTREAM, HOST_YAHOO, HOST_YAHOO_UK, HOST_ZOHO}
            Dim Result As New SortedList(Of String, String)
            For Each Host As String In MailHosts
                ' Add throws ArgumentException on a repeated key, so two constants with equal text
                ' in this array would make the method fail.
                Result.Add(Host, Host)
            Next
            Return Result
        End Function
        ''' <summary>
        ''' Builds a new client from the current fields each time, and the caller owns and disposes
        ''' it. The SmtpClient Host setter rejects an empty string with ArgumentException and
        ''' Nothing with ArgumentNullException, so this throws for the presets that leave
        ''' OutGoingHost blank, for a custom name through Set_Default, and after the constructor
        ''' alone.
        ''' </summary>
        Public Function Get_SMTPClient(ByVal UserName As String, ByVal Password As String) As SmtpClient
            Dim Client As New SmtpClient
            Client.Host = OutGoingHost
            Client.Port = PORT_SMTP_AUTH
            Client.EnableSsl = SSL
            ' Credentials are attached only when Authentication is True; otherwise the client
            ' keeps its default of none, even though a user name and password were passed.
            If Authentication Then Client.Credentials = New System.Net.NetworkCredential(UserName, Password)
            Return Client
        End Function
        ''' <summary>
        ''' Same host, port and SSL as the overload above, but Credentials are never set, whatever
        ''' Authentication holds.
        ''' </summary>
        Public Function Get_SMTPClient() As SmtpClient
            Dim Client As New SmtpClient
            Client.Host = OutGoingHost
            Client.Port = PORT_SMTP_AUTH
            Client.EnableSsl = SSL
            Return Client
        End Function
        ''' <summary>
        ''' Sets only Name, URL and OutGoingHost on top of Set_Default, so this server uses port 587
        ''' without SSL and with authentication.
        ''' </summary>
        Public Sub Set_OneAndOne()
            Set_Default()
            Name = HOST_ONEANDONE
            OutGoingHost = "smtp.1and1.com"
            URL = "1and1.com"
        End Sub
        Public Sub Set_Adelphia()
            Set_Default()
            Name = HOST_ADELPHIA
            URL = "adelphia.net"
            OutGoingHost = "mail.adelphia.net"
        End Sub
        Public Sub Set_Airmail()
            Set_Default()
            Name = HOST_AIRMAIL
            URL = "airmail.net"
            OutGoingHost = "mail.airmail.net"
        End Sub
        Public Sub Set_AOL()
            Set_Default()
            Name = HOST_AOL
            URL = "aol.com"
            OutGoingHost = "smtp.aol.com"
        End Sub
        ''' <summary>
        ''' Only the port differs from the baseline: 465, with SSL still False from Set_Default.
        ''' </summary>
        Public Sub Set_ATT()
            Set_Default()
            Name = HOST_ATT
            URL = "att.com"
            OutGoingHost = "smtp.att.yahoo.com"
            PORT_SMTP_AUTH = 465
        End Sub
        Public Sub Set_ATT_Broadband()
            Set_Default()
            Name = HOST_ATT_BROADBAND
            URL = "attbi.com"
            OutGoingHost = "mail.attbi.com"
        End Sub
        Public Sub Set_ATT_Worldnet()
            Set_Default()
            Name = HOST_ATT_WORLDNET
            URL = "worldnet.att.net "
            OutGoingHost = "mailhost.worldnet.att.net "
        End Sub
        Public Sub Set_Bell_Atlantic()
            Set_Default()
            Name = HOST_BELL_ATLANTIC
            URL = "bellatlantic.net"
            OutGoingHost = "gtei.bellatlantic.net"
        End Sub
        Public Sub Set_BlueLight()
            Set_Default()
            Name = HOST_BLUELIGHT
            URL = "mybluelight.com"
            OutGoingHost = "smtp.mybluelight.com"
            PORT_SMTP_AUTH = 465
        End Sub
        Public Sub Set_Bluewin()
            Set_Default()
            Name = HOST_BLUEWIN
            URL = "bluewin.ch"
            OutGoingHost = "smtpauths.bluewin.ch "
        End Sub
        ''' <summary>
        ''' URL is blank, so Description stops after the server clause, while OutGoingHost is set
        ''' and Get_SMTPClient can build a client.
        ''' </summary>
        Public Sub Set_BSNL()
            Set_Default()
            Name = HOST_BSNL
            URL = ""
            OutGoingHost = "smtp.bsnl.in"
        End Sub
        Public Sub Set_BT()
            Set_Default()
            Name = HOST_BT_INTERNET
            URL = "btinternet.com"
            OutGoingHost = "mail.btinternet.com"
            PORT_SMTP_AUTH = 465
        End Sub
        Public Sub Set_Clara()
            Set_Default()
            Name = HOST_CLARA
            URL = "clara.net"
            OutGoingHost = "smtp.clara.net"
        End Sub
        Public Sub Set_Comcast()
            Set_Default()
            Name = HOST_COMCAST
            URL = "comcast.net "
            OutGoingHost = "smtp.comcast.net "
            PORT_SMTP_AUTH = 465
        End Sub
        ''' <summary>
        ''' Resets all six public settings to the baseline the presets build on: port 587, SSL off,
        ''' Authentication on, empty URL and host. Every preset calls this first and only then
        ''' assigns what differs, so any value a preset does not set comes from here, and calling it
        ''' after the overrides would wipe them. A blank or whitespace-only ServerName keeps Name as
        ''' "Default".
        ''' </summary>
        Public Sub Set_Default(Optional ByVal ServerName As String = "")
            Name = HOST_DEFAULT
            If Not String.IsNullOrWhiteSpace(ServerName) Then Name = ServerName
            URL = ""
            OutGoingHost = ""
            SSL = False
            Authentication = True
            PORT_SMTP_AUTH = 587
        End Sub
        Public Sub Set_Earthlink()
            Set_Default()
            Name = HOST_EARTHLINK
            URL = "earthlink.net"
            OutGoingHost = "smtpauth.earthlink.net"
            PORT_SMTP_AUTH = 587
        End Sub
        Public Sub Set_Frontier()
            Set_Default()
            Name = HOST_FRONTIER
            URL = "frontier.com"
            OutGoingHost = "smtp.frontier.com"
            PORT_SMTP_AUTH = 465
        End Sub
        Public Sub Set_Gmail()
            Set_Default()
            Name = HOST_GMAIL
            URL = "gmail.com"
            OutGoingHost = "smtp.gmail.com"
            PORT_SMTP_AUTH = 587
            ' SSL True is the one change from the baseline; with it Get_SMTPClient sets EnableSsl
            ' on port 587.
            SSL = True
            Authentication = True
        End Sub
        Public Sub Set_GMX()
            Set_Default()
            Name = HOST_GMX
            URL = "gmx.net"
            OutGoingHost = "mail.gmx.net"
        End Sub
        Public Sub Set_Hotmail()
            Set_Default()
            Name = HOST_HOTMAIL
            URL = "hotmail.com"
            SSL = True
            PORT_SMTP_AUTH = 587
            OutGoingHost = "Smtp.live.com"
        End Sub
        ''' <summary>
        ''' Only Name is set; OutGoingHost stays empty, so Description returns just the name and
        ''' Get_SMTPClient throws until a host is assigned. The same holds for two other presets
        ''' below.
        ''' </summary>
        Public Sub Set_HotPop()
            Set_Default()
            Name = HOST_HOTPOP
            URL = ""
            OutGoingHost = ""
        End Sub
        ''' <summary>
        ''' Shares URL, host and port 25 with two later presets, so the three differ only in Name,
        ''' which is what Description shows and Save records.
        ''' </summary>
        Public Sub Set_iCloud()
            Set_Default()
            Name = HOST_ICLOUD
            URL = "me.com"
            OutGoingHost = "smtp.me.com"
            PORT_SMTP_AUTH = 25
        End Sub
        Public Sub Set_Inbox()
            ' Passing the name to Set_Default sets Name directly; the result matches assigning
            ' Name after a plain Set_Default call, as the other presets do.
            Set_Default(HOST_INBOX)
            URL = "inbox.com"
            Authentication = True
            OutGoingHost = "my.inbox.com"
        End Sub
        Public Sub Set_Libero()
            Set_Default()
            Name = HOST_LIBERO
            URL = "libero.it"
            OutGoingHost = "Mail.libero.it"
        End Sub
        Public Sub Set_Live()
            Set_Default()
            Name = HOST_LIVE
            URL = "live.com"
            SSL = True
            PORT_SMTP_AUTH = 587
            OutGoingHost = "Smtp.live.com"
        End Sub
        Public Sub Set_Lycos()
            Set_Default()
            Name = HOST_LYCOS
            URL = ""
            OutGoingHost = ""
        End Sub
        Public Sub Set_MailDotCom()
            Set_Default()
            Name = HOST_MAIL
            URL = "mail.com"
            OutGoingHost = "smtp.mail.com"
            PORT_SMTP_AUTH = 465
        End Sub
        Public Sub Set_Me()
            Set_Default()
            Name = HOST_ME
            URL = "me.com"
            OutGoingHost = "smtp.me.com"
            PORT_SMTP_AUTH = 25
        End Sub
        Public Sub Set_Mobile_Me()
            Set_Default()
            Name = HOST_MOBILE
            URL = "me.com"
            OutGoingHost = "smtp.me.com"
            PORT_SMTP_AUTH = 25
        End Sub
        Public Sub Set_O2()
            Set_Default()
            Name = HOST_O2
            URL = "o2.co.uk"
            OutGoingHost = "smtp.o2.co.uk"
            PORT_SMTP_AUTH = 465
            SSL = True
        End Sub
        Public Sub Set_Orange()
            Set_Default()
            Name = HOST_ORANGE
            URL = ""
            OutGoingHost = ""
        End Sub
        Public Sub Set_OutlookDotCom()
            Set_Default()
            Name = HOST_OUTLOOK
            URL = "outlook.com"
            SSL = True
            PORT_SMTP_AUTH = 587
            OutGoingHost = "smtp-mail.outlook.com"
        End Sub
        Public Sub Set_Prodigy()
            Set_Default()
            Name = HOST_PRODIGY
            URL = "att.yahoo.com"
            OutGoingHost = "smtp.att.yahoo.com"
            PORT_SMTP_AUTH = 465
        End Sub
        Public Sub Set_RCN()
            Set_Default()
            Name = HOST_RCN
            URL = "rcn.com"
            OutGoingHost = "smtp.rcn.com"
            PORT_SMTP_AUTH = 25
            Authentication = True
        End Sub
        Public Sub Set_RoadRunner()
            Set_Default()
            Name = HOST_ROADRUNNER
            URL = "rr.com"
            OutGoingHost = "smtp-server.rr.com"
        End Sub
        Public Sub Set_Sanchamet()
            Set_Default()
            Name = HOST_SANCHAMET
            URL = "bsnl.in"
            OutGoingHost = "smtp.bsnl.in"
        End Sub
        ''' <summary>
        ''' URL stays blank while a host and port 465 are set, so Description shows the server
        ''' clause only.
        ''' </summary>
        Public Sub Set_SBC_Global()
            Set_Default()
            Name = HOST_SBC
            URL = ""
            OutGoingHost = "att.yahoo.com"
            PORT_SMTP_AUTH = 465

        End Sub
        Public Sub Set_Sky()
            Set_Default()
            Name = HOST_SKY
            URL = "sky.com"
            OutGoingHost = "smtp.tools.sky.com"
            PORT_SMTP_AUTH = 465
            ' One of four presets that pair port 465 with SSL True; every other preset using 465
            ' keeps SSL False from the baseline.
            SSL = True
        End Sub
        Public Sub Set_SouthwestBell()
            Set_Default()
            Name = HOST_SWB
            URL = "att.yahoo.com"
            OutGoingHost = "smtp.att.yahoo.com"
            PORT_SMTP_AUTH = 465
        End Sub
        Public Sub Set_SuddenLink()
            Set_Default()
            Name = HOST_SUDDENLINK
            URL = "suddenlink.net "
            OutGoingHost = "smtp.suddenlink.net "
            PORT_SMTP_AUTH = 25
        End Sub
        Public Sub Set_Sympatico()
            Set_Default()
            Name = HOST_SYMPATICO
            URL = "sympatico.ca"
            OutGoingHost = "smtp1.sympatico.ca"
        End Sub
        Public Sub Set_TalkTalk()
            Set_Default()
            Name = HOST_TALK
            URL = "talktalk.net"
            OutGoingHost = "smtp.talktalk.net"
        End Sub
        Public Sub Set_Tiscali()
            Set_Default()
            Name = HOST_TISCALI
            URL = "tiscali.co.uk"
            OutGoingHost = "smtp.tiscali.co.uk"
        End Sub
        Public Sub Set_Tin()
            Set_Default()
            Name = HOST_TIN
            URL = "tin.it"
            OutGoingHost = "Mail.tin.it"
        End Sub
        Public Sub Set_Windstream()
            Set_Default()
            Name = HOST_WINDSTREAM
            URL = "windstream.net"
            OutGoingHost = "smtp.windstream.net"
            PORT_SMTP_AUTH = 25
        End Sub
        Public Sub Set_Yahoo_UK()
            Set_Default()
            Name = HOST_YAHOO_UK
            URL = "yahoo.co.uk"
            OutGoingHost = "smtp.mail.yahoo.co.uk"
            PORT_SMTP_AUTH = 465
            SSL = True
        End Sub
        Public Sub Set_Yahoo()
            Set_Default()
            Name = HOST_YAHOO
            URL = "yahoo.com"
            OutGoingHost = "smtp.mail.yahoo.com"
            PORT_SMTP_AUTH = 465
            SSL = True
        End Sub
        Public Sub Set_Verizon()
            Set_Default()
            Name = HOST_VERIZON
            URL = "verizon.net"
            OutGoingHost = "smtp.verizon.net"
            PORT_SMTP_AUTH = 465
        End Sub
        Public Sub Set_Virgin()
            Set_Default()
            Name = HOST_VIRGIN
            URL = "virginmedia.com"
            OutGoingHost = "smtp.virginmedia.com"
        End Sub
        Public Sub Set_Zoho()
            ' Like Set_Inbox, names the preset through Set_Default's argument, then turns SSL on
            ' over port 587.
            Set_Default(HOST_ZOHO)
            URL = "zoho.com"
            OutGoingHost = "smtp.zoho.com"
            PORT_SMTP_AUTH = 587
            SSL = True
        End Sub
    End Class
End Namespace
