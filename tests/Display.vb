Imports System.Net.Sockets
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's main form on a UI thread of its own, as My.Application does, and sends it
''' packets on UDP 12060 as the contest logger does.
''' </summary>
Friend Module Display
    Private main As Form1

    ''' <summary>Runs act on the UI thread. The first call shows Form1, whose Load starts the listener.</summary>
    Function OnUi(Of T)(ByVal act As Func(Of Form1, T)) As T
        SyncLock GetType(Display)
            If main Is Nothing Then
                Dim shown As New ManualResetEvent(False)
                Dim ui As New Thread(Sub()
                                         main = New Form1()
                                         AddHandler main.Shown, Sub() shown.Set()
                                         Application.Run(main)
                                     End Sub)
                ui.IsBackground = True
                ui.Start()
                shown.WaitOne()
                ' Until the listener has bound the port, packets are lost, so the first one is
                ' sent until it shows, and its copies are let through before any test's packet.
                Dim bound As Boolean = False
                For i As Integer = 1 To 100
                    If Handled("<RadioInfo></RadioInfo>", 100) Then bound = True : Exit For
                Next
                Assert.True(bound, "the listener never answered")
                Thread.Sleep(500)
            End If
        End SyncLock
        Return CType(main.Invoke(act, main), T)
    End Function

    ''' <summary>Sends one packet and waits until AddFreq has written the data stream.</summary>
    Sub Send(ByVal packet As String)
        Assert.True(Handled(packet, 5000), "no answer to " & packet)
    End Sub

    ''' <summary>Sends one packet and tells whether AddFreq wrote the data stream within wait ms.</summary>
    Function Handled(ByVal packet As String, ByVal wait As Integer) As Boolean
        OnUi(Function(f) 0) ' shows Form1 first when no test has
        main.Invoke(Sub() main.TextBox2.Clear())
        Using udp As New UdpClient()
            Dim bytes() As Byte = System.Text.Encoding.ASCII.GetBytes(packet)
            udp.Send(bytes, bytes.Length, "127.0.0.1", 12060)
        End Using
        Dim until As Date = Now.AddMilliseconds(wait)
        Do While Now < until
            If CBool(main.Invoke(Function() main.TextBox2.Text <> "")) Then Return True
            Thread.Sleep(20)
        Loop
        Return False
    End Function

    Function RadioInfo(ByVal freq As String, ByVal txFreq As String) As String
        Return "<RadioInfo><RadioNr>1</RadioNr><Freq>" & freq & "</Freq><TXFreq>" & txFreq & "</TXFreq><Mode>CW</Mode></RadioInfo>"
    End Function

    Function Contact(ByVal contest As String, Optional ByVal exchange As String = "X9") As String
        Return "<contactinfo><contestname>" & contest & "</contestname><rxfreq>1402500</rxfreq><txfreq>1402500</txfreq>" &
            "<mode>CW</mode><call>K1ABC</call><sntnr>1</sntnr><rcvnr>2</rcvnr><exchange1>" & exchange & "</exchange1>" &
            "<name>BOB</name><section>MA</section><power>100</power><zone>5</zone></contactinfo>"
    End Function

    ''' <summary>The Log Data window, opened from Setup > Log Data when it is not open.</summary>
    Function LogData(ByVal form As Form1) As Form2
        If Not Application.OpenForms.OfType(Of Form2)().Any() Then form.MoreToolStripMenuItem.PerformClick()
        Return Application.OpenForms.OfType(Of Form2)().Single()
    End Function
End Module
