''' <summary>
''' Tests drive one shared Form1 through the Display module: a test sends a UDP packet to port
''' 12060, waits until the data stream box fills, then reads controls on the UI thread through OnUi.
''' The form, its Log Data window and My.Settings carry over from test to test. For that reason,
''' tests whose result depends on the Display or Serial option click that option's menu item before
''' sending. Tests run one at a time, so they never share the port or the form concurrently.
''' </summary>
Public Class DisplayTests

    <Fact>
    Sub RadioInfoShowsFrequencyLabelModeAndDataStream()
        ' A packet that is not well-formed XML is skipped, and the next one is still shown.
        Assert.False(Handled("<RadioInfo><Freq>1402600", 300))
        Send(RadioInfo("1402500", "1402500"))
        ' Assertions run inside OnUi so controls are read on the UI thread; the lambda returns 0
        ' only because OnUi needs a Func with a result.
        OnUi(Function(f)
                 Assert.Equal("14.025.00", f.textBox.Text)
                 Assert.True(f.Label1.Visible)
                 Assert.False(f.Label2.Visible)
                 Assert.Equal("CW", f.TextBox1.Text)
                 Assert.Contains("<Freq> 1402500", f.TextBox2.Text)
                 Return 0
             End Function)
    End Sub

    ''' <summary>
    ''' Digits are grouped from the right as two, then three, then the rest: six digits "702500"
    ''' give "7.025.00", eight give "144.025.00". A five-digit value leaves the box empty.
    ''' </summary>
    <Theory>
    <InlineData("702500", "7.025.00")>
    <InlineData("14402500", "144.025.00")>
    <InlineData("12345", "")>
    Sub FrequencyIsFormattedByDigitCount(ByVal freq As String, ByVal shown As String)
        Send(RadioInfo(freq, freq))
        Assert.Equal(shown, OnUi(Function(f) f.textBox.Text))
    End Sub

    ''' <summary>
    ''' A split is a TX frequency that differs from RX. Main/Sub then shows both frequencies, while
    ''' Active only puts spaces where RX would be. Label1 shows for no split and Label2 for a split.
    ''' </summary>
    <Theory>
    <InlineData(False, "1402600", "14.025.00 14.026.00")>
    <InlineData(True, "1402600", "                   14.026.00")>
    <InlineData(False, "1402500", "14.025.00")>
    <InlineData(True, "1402500", "14.025.00")>
    Sub DisplayOptionDecidesHowTheNextPacketIsShown(ByVal activeOnly As Boolean, ByVal txFreq As String, ByVal shown As String)
        OnUi(Function(f)
                 ' The option is clicked before the packet is sent, since it decides only how the
                 ' next packet is shown.
                 If activeOnly Then f.ActiveOnlyToolStripMenuItem.PerformClick() Else f.MainSubToolStripMenuItem.PerformClick()
                 Return 0
             End Function)
        Send(RadioInfo("1402500", txFreq))
        Dim split As Boolean = txFreq <> "1402500"
        OnUi(Function(f)
                 Assert.Equal(shown, f.textBox.Text)
                 Assert.Equal(Not split, f.Label1.Visible)
                 Assert.Equal(split, f.Label2.Visible)
                 Return 0
             End Function)
    End Sub

    <Fact>
    Sub ContactShowsExchangeInLogData()
        ' The window is opened first so that the contact is written into it.
        OnUi(Function(f) LogData(f))
        Send(Contact("CQWWCW"))
        Assert.Equal(" K1ABC _ 5", OnUi(Function(f) LogData(f).TextBox1.Text))
    End Sub

    ''' <summary>
    ''' The contest name picks the exchange fields, such as serials, name plus section, or power
    ''' when the exchange is empty. The header depends only on the Serial option.
    ''' </summary>
    <Theory>
    <InlineData("CQWPXSSB", True, "X9", " K1ABC _ 1 _ 2")>
    <InlineData("NAQPCW", False, "X9", " K1ABC _ BOB MA")>
    <InlineData("WAERTTY", False, "X9", " K1ABC _ 1 _ 2")>
    <InlineData("SSCW", False, "X9", " K1ABC _ 1 _ X9")>
    <InlineData("JIDXCW", True, "X9", " K1ABC _ X9")>
    <InlineData("FD", False, "2A", " K1ABC _ 2A MA")>
    <InlineData("IARU", True, "X9", " K1ABC _ 1 _ 2 _ MA")>
    <InlineData("DX", False, "", " K1ABC _ 100")>
    Sub ContestDecidesExchangeLineButNotHeader(ByVal contest As String, ByVal serial As Boolean, ByVal exchange As String, ByVal line As String)
        SetSerial(serial)
        Send(Contact(contest, exchange))
        OnUi(Function(f)
                 Assert.Equal(line, LogData(f).TextBox1.Text)
                 Assert.Equal(If(serial, SerialHeader, PlainHeader), LogData(f).Label1.Text)
                 Return 0
             End Function)
    End Sub

    Const SerialHeader As String = "call       _           sntnr        _         rcvnr         _         exch "
    Const PlainHeader As String = "call       _           exch "

    ''' <summary>
    ''' Log Data's On and Off items set the Serial option, which decides the header and the line
    ''' layout.
    ''' </summary>
    Private Sub SetSerial(ByVal serial As Boolean)
        OnUi(Function(f)
                 Dim log As Form2 = LogData(f)
                 If serial Then log.OnToolStripMenuItem.PerformClick() Else log.OffToolStripMenuItem.PerformClick()
                 Return 0
             End Function)
    End Sub

    <Fact>
    Sub DisplaySerialDecidesHeaderAndLayoutOfNextContact()
        ' The same DX packet gains its sent and received numbers once Serial is on.
        SetSerial(False)
        Send(Contact("DX"))
        Assert.Equal(PlainHeader & " K1ABC _ X9", OnUi(Function(f) LogData(f).Label1.Text & LogData(f).TextBox1.Text))
        SetSerial(True)
        Send(Contact("DX"))
        Assert.Equal(SerialHeader & " K1ABC _ 1 _ 2 _ X9", OnUi(Function(f) LogData(f).Label1.Text & LogData(f).TextBox1.Text))
    End Sub

    <Fact>
    Sub LogDataOpensAtSavedLocationWithSavedColours()
        ' All Log Data windows are closed first, so that LogData opens a new one that reads
        ' Location2, Fcolor3 for text and Fcolor4 for background when it opens.
        OnUi(Function(f)
                 For Each open As Form2 In Application.OpenForms.OfType(Of Form2)().ToList()
                     open.Close()
                 Next
                 Global.UDPDisplay.My.Settings.Location2 = New Point(40, 300)
                 Global.UDPDisplay.My.Settings.Fcolor3 = Color.Lime
                 Global.UDPDisplay.My.Settings.Fcolor4 = Color.Navy
                 Dim log As Form2 = LogData(f)
                 Assert.Equal(New Point(40, 300), log.Location)
                 Assert.Equal(Color.Lime, log.TextBox1.ForeColor)
                 Assert.Equal(Color.Navy, log.TextBox1.BackColor)
                 Return 0
             End Function)
    End Sub

    ''' <summary>
    ''' Closing stores the location too, and it overwrites the one saved from the menu.
    ''' </summary>
    <Fact>
    Sub LogDataLocationIsStoredFromMenuAndOnClose()
        OnUi(Function(f)
                 Dim log As Form2 = LogData(f)
                 log.Location = New Point(50, 320)
                 log.SaveLocationToolStripMenuItem.PerformClick()
                 Assert.Equal(New Point(50, 320), Global.UDPDisplay.My.Settings.Location2)
                 log.Location = New Point(60, 330)
                 log.Close()
                 Assert.Equal(New Point(60, 330), Global.UDPDisplay.My.Settings.Location2)
                 Return 0
             End Function)
    End Sub

    ''' <summary>
    ''' Fcolor2 is not assigned here, yet it must survive Save and Reload; the SettingsSaving
    ''' handler in MySettings assigns every setting before the save.
    ''' </summary>
    <Fact>
    Sub SavedSettingsComeBackAndUnchosenOnesKeepTheirValue()
        OnUi(Function(f)
                 Dim background As Color = Global.UDPDisplay.My.Settings.Fcolor2
                 Global.UDPDisplay.My.Settings.SerialOption = False
                 Global.UDPDisplay.My.Settings.Save()
                 Global.UDPDisplay.My.Settings.Reload()
                 Assert.False(Global.UDPDisplay.My.Settings.SerialOption)
                 Assert.Equal(background, Global.UDPDisplay.My.Settings.Fcolor2)
                 Return 0
             End Function)
    End Sub
End Class
