' Shows a radio's frequency and mode as a large heads-up display, fed by XML packets that arrive
' by UDP. A background thread started on load receives each datagram on port 12060 and marshals
' its text to AddFreq on the UI thread. AddFreq parses the XML into local strings and formats
' receive/transmit frequencies as dotted text. It also fills a contest-exchange line on Form2 and
' a raw data listing. Menu handlers change fonts, colours and the display mode, storing each
' choice in My.Settings, which Form1_Load applies again at the next start.
Imports System.IO
Imports System.Threading
Imports System.Net
Imports System.Net.Sockets
Imports System.Xml

Public Class Form1

    Dim DisplayOption As Boolean = True
    ''' <summary>
    ''' The dialog instances live as long as the form, so each one opens on the font or colour
    ''' chosen the last time it was used in this session.
    ''' </summary>
    Dim Font1 As New FontDialog
    Dim Fcolor1 As New ColorDialog
    Dim Fcolor2 As New ColorDialog
    Dim Rcolor1 As New ColorDialog

    ''' <summary>
    ''' Keep the trimmed receive and transmit display strings from the most recent packet; only
    ''' AddFreq writes them.
    ''' </summary>
    Dim dd1 As String = ""
    Dim dd2 As String = ""

    Dim smfnt As New Font("Ariel", 9)

    ''' <summary>
    ''' Written by the listener thread and closed by the UI thread on FormClosing; it stays Nothing
    ''' if the form closes before the thread creates it.
    ''' </summary>
    Private udp As UdpClient

#Region "Form"
    ''' <summary>
    ''' Applies the saved appearance: Fcolor2 is the background of both the main display and the
    ''' data-stream box, and Rcolor1 colours the mode box, both labels and the menu.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        textBox.Font = My.Settings.Font1
        textBox.ForeColor = My.Settings.Fcolor1
        textBox.BackColor = My.Settings.Fcolor2

        TextBox1.BackColor = My.Settings.Rcolor1
        TextBox2.BackColor = My.Settings.Fcolor2
        Label1.BackColor = My.Settings.Rcolor1
        Label2.BackColor = My.Settings.Rcolor1
        MenuStrip1.BackColor = My.Settings.Rcolor1
        SetupToolStripMenuItem.BackColor = My.Settings.Rcolor1
    End Sub


    ''' <summary>
    ''' Starts listening without blocking the UI; a background thread does not keep the process
    ''' running once the form has closed.
    ''' </summary>
    Private Sub receiver_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim listenThread As New Thread(New ThreadStart(AddressOf listen))
        listenThread.IsBackground = True
        listenThread.Start()
    End Sub

    ''' <summary>
    ''' Closing the socket makes the blocking Receive in listen throw, which ends the listener loop
    ''' through its Catch.
    ''' </summary>
    Private Sub receiver_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If udp IsNot Nothing Then
            udp.Close()
        End If
    End Sub

    ''' <summary>
    ''' Binds port 12060 on all local addresses and loops forever on a blocking Receive. Each
    ''' Receive overwrites endpoint with the sender's address, so the broadcast address given at the
    ''' start does not filter which senders are accepted.
    ''' </summary>
    Private Sub listen()
        Try
            udp = New UdpClient(12060)
            udp.EnableBroadcast = True
            Dim endpoint As New IPEndPoint(IPAddress.Broadcast, 12060)
            While True
                Dim buffer() As Byte = udp.Receive(endpoint)
                ' Invoke runs AddFreq on the UI thread and blocks this thread until it returns. An
                ' exception in AddFreq is rethrown here, so the Catch closes the socket and no more
                ' packets are read; AddFreq itself skips a packet that is not well-formed XML.
                ' Bytes outside ASCII decode as "?".
                Me.Invoke(safeAddFreq, System.Text.Encoding.ASCII.GetString(buffer))
            End While
        Catch ex As Exception
            ' Any exception, including the one caused by FormClosing closing the socket, stops
            ' listening for good; no restart is attempted.
            If udp IsNot Nothing Then
                udp.Close()
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Signature used with Me.Invoke so the listener thread can pass a packet's text to the UI
    ''' thread.
    ''' </summary>
    Private Delegate Sub delAddText(ByVal [text] As String)
    Private safeAddFreq As New delAddText(AddressOf AddFreq)

    ''' <summary>
    ''' Runs on the UI thread once per packet. A packet that is not well-formed XML is dropped
    ''' before any control changes. Otherwise every display field is rebuilt from that packet alone,
    ''' so a value missing from a packet shows as blank.
    ''' </summary>
    Private Sub AddFreq(ByVal [text] As String)

        Dim sr As New StringReader([text])
        Dim xmlDoc As XmlDocument = New XmlDocument()
        ' With no resolver set, Load does not fetch external DTDs or entities named in the packet.
        xmlDoc.XmlResolver = Nothing
        Try
            xmlDoc.Load(sr)
        Catch ex As XmlException
            Exit Sub
        End Try

        Dim myReader As New XmlNodeReader(xmlDoc)

        Dim f As String = ""
        Dim disp1 As String = ""
        Dim f2 As String = ""
        Dim disp2 As String = ""
        Dim mode As String = ""
        Dim mode2 As String = ""
        Dim call1 As String = ""
        Dim SntNr As String = ""
        Dim RcvNr As String = ""
        Dim exch1 As String = ""
        Dim section As String = ""
        Dim section2 As String = ""
        Dim zone1 As String = ""
        Dim power As String = ""
        ' Records which packet kind has been seen; once set by a RadioInfo or contactinfo element
        ' it stays set for the rest of the document. Every name comparison is case-sensitive.
        Dim [ctype] As String = ""
        Dim contname As String = ""
        Dim wpx As String = ""
        Dim prec As String = ""
        Dim timestamp As String = ""
        Dim band As String = ""
        Dim name As String = ""
        ' Starts at "0" so the data listing shows a radio number even when the packet carries
        ' none.
        Dim RigNr As String = "0"

        ' Both labels turn red on every packet that parses.
        Label1.ForeColor = Color.Red
        Label2.ForeColor = Color.Red

        Do While (myReader.Read())

            Select Case myReader.NodeType
                Case XmlNodeType.Element

                    If myReader.Name = "RadioInfo" Then [ctype] = "RadioInfo"

                    If [ctype] = "RadioInfo" Then

                        If myReader.Name = "RadioNr" Then RigNr = myReader.ReadElementContentAsString()

                        If myReader.Name = "Freq" Then
                            f = myReader.ReadElementContentAsString()
                            ' Splits the frequency digits into dotted groups, the last two digits
                            ' after the second dot. For example "1402500" (7 characters) becomes
                            ' "14.025.00" and "702500" becomes "7.025.00". Any length other than
                            ' 6, 7 or 8 leaves disp1 empty.
                            If f.Length = 6 Then disp1 = Mid(f, 1, 1) & "." & Mid(f, 2, 3) & "." & Mid(f, 5, 2)
                            If f.Length = 7 Then disp1 = Mid(f, 1, 2) & "." & Mid(f, 3, 3) & "." & Mid(f, 6, 2)
                            If f.Length = 8 Then disp1 = Mid(f, 1, 3) & "." & Mid(f, 4, 3) & "." & Mid(f, 7, 2)
                        End If
                        If myReader.Name = "TXFreq" Then
                            f2 = myReader.ReadElementContentAsString()
                            If f2.Length = 6 Then disp2 = Mid(f2, 1, 1) & "." & Mid(f2, 2, 3) & "." & Mid(f2, 5, 2)
                            If f2.Length = 7 Then disp2 = Mid(f2, 1, 2) & "." & Mid(f2, 3, 3) & "." & Mid(f2, 6, 2)
                            If f2.Length = 8 Then disp2 = Mid(f2, 1, 3) & "." & Mid(f2, 4, 3) & "." & Mid(f2, 7, 2)
                        End If
                        If myReader.Name = "Mode" Then mode = myReader.ReadElementContentAsString()
                    End If

                    ' The element is matched in lower case, while the tag stored in ctype is
                    ' "contactInfo"; later tests compare against that stored spelling.
                    If myReader.Name = "contactinfo" Then [ctype] = "contactInfo"

                    If [ctype] = "contactInfo" Then

                        If myReader.Name = "contestname" Then contname = myReader.ReadElementContentAsString()
                        If myReader.Name = "timestamp" Then timestamp = myReader.ReadElementContentAsString()
                        If myReader.Name = "band" Then band = myReader.ReadElementContentAsString()
                        ' Contact packets use lower-case rxfreq/txfreq instead of Freq/TXFreq, but
                        ' they feed the same f/disp1 and f2/disp2 slots.
                        If myReader.Name = "rxfreq" Then
                            f = myReader.ReadElementContentAsString()
                            If f.Length = 6 Then disp1 = Mid(f, 1, 1) & "." & Mid(f, 2, 3) & "." & Mid(f, 5, 2)
                            If f.Length = 7 Then disp1 = Mid(f, 1, 2) & "." & Mid(f, 3, 3) & "." & Mid(f, 6, 2)
                            If f.Length = 8 Then disp1 = Mid(f, 1, 3) & "." & Mid(f, 4, 3) & "." & Mid(f, 7, 2)
                        End If
                        If myReader.Name = "txfreq" Then
                            f2 = myReader.ReadElementContentAsString()
                            If f2.Length = 6 Then disp2 = Mid(f2, 1, 1) & "." & Mid(f2, 2, 3) & "." & Mid(f2, 5, 2)
                            If f2.Length = 7 Then disp2 = Mid(f2, 1, 2) & "." & Mid(f2, 3, 3) & "." & Mid(f2, 6, 2)
                            If f2.Length = 8 Then disp2 = Mid(f2, 1, 3) & "." & Mid(f2, 4, 3) & "." & Mid(f2, 7, 2)
                        End If
                        If myReader.Name = "mode" Then mode = myReader.ReadElementContentAsString()
                        If myReader.Name = "call" Then call1 = myReader.ReadElementContentAsString()
                        If myReader.Name = "wpxprefix" Then wpx = myReader.ReadElementContentAsString()
                        If myReader.Name = "sntnr" Then SntNr = myReader.ReadElementContentAsString()
                        If myReader.Name = "rcvnr" Then RcvNr = myReader.ReadElementContentAsString()
                        If myReader.Name = "exchange1" Then exch1 = myReader.ReadElementContentAsString()
                        If myReader.Name = "name" Then name = myReader.ReadElementContentAsString()
                        ' The first section element goes to section and any later ones go to
                        ' section2; only section2 appears in the data listing.
                        If myReader.Name = "section" Then
                            If section = "" Then
                                section = myReader.ReadElementContentAsString()
                            Else
                                section2 = myReader.ReadElementContentAsString()
                            End If
                        End If
                        If myReader.Name = "power" Then power = myReader.ReadElementContentAsString()
                        If myReader.Name = "zone" Then zone1 = myReader.ReadElementContentAsString()
                        If myReader.Name = "prec" Then prec = myReader.ReadElementContentAsString()
                        If myReader.Name = "radionr" Then RigNr = myReader.ReadElementContentAsString()

                    End If

            End Select

        Loop

        ' The exchange text is built in stages and later Ifs override earlier ones. For example,
        ' with exchange1 "3A" and section "ABC", contest "FD" gives "3A ABC". For IARU the section
        ' alone replaces the exchange. An empty exchange1 falls back to power.
        If [ctype] = "contactInfo" Then
            If exch1 = "" Then exch1 = power
            If contname = "FD" Then exch1 = exch1 & " " & section
            If contname = "IARU" Then exch1 = section

            ' SerialOption picks the default layout with or without serial numbers. The
            ' contest-specific lines that follow replace TextBox1 for the contests they name.
            If My.Settings.SerialOption Then
                Form2.Label1.Text = "call       _           sntnr        _         rcvnr         _         exch "
                Form2.TextBox1.Text = " " & call1 & " _ " & SntNr & " _ " & RcvNr & " _ " & exch1
            Else
                Form2.Label1.Text = "call       _           exch "
                Form2.TextBox1.Text = " " & call1 & " _ " & exch1
            End If

            If contname = "JIDXCW" Or contname = "JIDXSSB" Then Form2.TextBox1.Text = " " & call1 & " _ " & exch1

            If contname = "CQWPXCW" Or contname = "CQWPXSSB" Or contname = "CQWPXRTTY" Then
                Form2.TextBox1.Text = " " & call1 & " _ " & SntNr & " _ " & RcvNr

            End If

            If contname = "CQWWSSB" Or contname = "CQWWCW" Or contname = "CQWWRTTY" Then Form2.TextBox1.Text = " " & call1 & " _ " & zone1

            If contname = "NAQPCW" Or contname = "NAQPSSB" Or contname = "NAQPRTTY" Then
                exch1 = name & " " & section
                Form2.TextBox1.Text = " " & call1 & " _ " & exch1
            End If

            ' For the WAE contests the name/section exchange is computed but Form2 shows serial
            ' numbers instead; the computed exch1 still reaches the data listing below.
            If contname = "WAECW" Or contname = "WAESSB" Or contname = "WAERTTY" Then
                exch1 = name & " " & section
                Form2.TextBox1.Text = " " & call1 & " _ " & SntNr & " _ " & RcvNr
            End If

            If contname = "SSCW" Then Form2.TextBox1.Text = " " & call1 & " _ " & SntNr & " _ " & exch1

        End If

        dd1 = disp1
        dd2 = disp2
        dd1 = Trim(dd1)
        dd2 = Trim(dd2)

        ' Equal strings mean simplex, including when neither packet carried a frequency and both
        ' are empty. In that case Label1 is shown and the display holds the receive frequency.
        If f = f2 Then
            If My.Settings.DisplayOption = True Then
                If f = f2 Then
                    textBox.Text = dd1
                Else
                    textBox.Text = dd1 & " " & dd2
                End If
            Else
                textBox.Text = dd1
            End If
            Label1.Visible = True
            Label2.Visible = False
        Else
            ' For split operation, DisplayOption True shows receive then transmit. False pads the
            ' transmit frequency with leading spaces and shows it alone. Label2 replaces Label1 to
            ' mark the split.
            If My.Settings.DisplayOption = True Then
                textBox.Text = dd1 & " " & dd2
            Else
                textBox.Text = "                   " & dd2
            End If
            Label1.Visible = False
            Label2.Visible = True
        End If

        ' Shows the mode from whichever packet type arrived; it is blank if the packet had no Mode
        ' or mode element.
        TextBox1.Text = mode

        '--------- Data Stream
        TextBox2.Text = "<contestname> " & contname & vbCrLf & _
                        "<timestamp> " & timestamp & vbCrLf & _
                        "<band> " & band & vbCrLf & _
                        "<Freq> " & f & vbCrLf & _
                        "<TxFreq> " & f2 & vbCrLf & _
                        "<mode> " & mode & vbCrLf & _
                        "<call> " & call1 & vbCrLf & _
                        "<sntnr> " & SntNr & vbCrLf & _
                        "<rcvnr> " & RcvNr & vbCrLf & _
                        "<exchange1>" & exch1 & vbCrLf & _
                        "<power>" & power & vbCrLf & _
                        "<section>" & section2 & vbCrLf & _
                        "<zone>" & zone1 & vbCrLf & _
                        "<radionr> " & RigNr & vbCrLf & _
                        "<Type> " & [ctype]

    End Sub


#End Region


    ''' <summary>
    ''' Each appearance handler applies the choice straight away and writes it to My.Settings, where
    ''' Form1_Load reads it again.
    ''' </summary>
    Private Sub FontFaceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontFaceToolStripMenuItem.Click
        If Font1.ShowDialog() = DialogResult.OK Then
            My.Settings.Font1 = Font1.Font
            textBox.Font = Font1.Font
        End If

    End Sub

    Private Sub FontColorToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontColorToolStripMenuItem1.Click
        If Fcolor1.ShowDialog() = DialogResult.OK Then
            My.Settings.Fcolor1 = Fcolor1.Color
            textBox.ForeColor = Fcolor1.Color

        End If
    End Sub

    ''' <summary>
    ''' Changes only the main display's background; TextBox2 also reads Fcolor2 at load, so it picks
    ''' up the new colour only on the next start.
    ''' </summary>
    Private Sub BackgroundToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackgroundToolStripMenuItem.Click
        If Fcolor2.ShowDialog() = DialogResult.OK Then
            My.Settings.Fcolor2 = Fcolor2.Color
            textBox.BackColor = Fcolor2.Color
        End If
    End Sub


    ''' <summary>
    ''' Rcolor1 covers the mode box, both labels and the menu bar, matching what Form1_Load sets
    ''' from the same setting.
    ''' </summary>
    Private Sub OtherColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtherColorToolStripMenuItem.Click
        If Rcolor1.ShowDialog() = DialogResult.OK Then
            My.Settings.Rcolor1 = Rcolor1.Color
            Label1.BackColor = Rcolor1.Color
            TextBox1.BackColor = Rcolor1.Color
            Label2.BackColor = Rcolor1.Color
            MenuStrip1.BackColor = Rcolor1.Color
            SetupToolStripMenuItem.BackColor = Rcolor1.Color
        End If
    End Sub

    ''' <summary>
    ''' Shows a fixed message box with the program's description and thanks.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        MsgBox("Frequency Display is a Heads up Display tool from FENRARIX ... " & vbCrLf _
        & "Your donations will be used to support Ham software projects " & vbCrLf _
        & "and the San Diego DX Club." & vbCrLf & vbCrLf _
        & "                                        Thank You and 73...")

    End Sub

    ''' <summary>
    ''' Opens the donation web page through the shell, which normally means the default browser.
    ''' </summary>
    Private Sub DonateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DonateToolStripMenuItem1.Click
        System.Diagnostics.Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_donations&business=donations%40mail%2eexample&lc=US&item_name=FENRARIX%20SoftStuff&currency_code=USD&bn=PP%2dDonationsBF%3abtn_donateCC_LG%2egif%3aNonHosted")
    End Sub

    ''' <summary>
    ''' Both display-option handlers only store the setting, so the display changes when the next
    ''' packet reaches AddFreq.
    ''' </summary>
    Private Sub MainSubToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainSubToolStripMenuItem.Click
        My.Settings.DisplayOption = True
    End Sub


    Private Sub ActiveOnlyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActiveOnlyToolStripMenuItem.Click
        My.Settings.DisplayOption = False
    End Sub

    ''' <summary>
    ''' Shows the default Form2 instance. AddFreq updates that same instance's label and text box
    ''' whether or not it is visible.
    ''' </summary>
    Private Sub MoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoreToolStripMenuItem.Click
        Form2.Show()
    End Sub

End Class
