''' <summary>
''' Drives the real Form1 as a user does, clicking its buttons and menu items, and reads the frames
''' it writes from the master side of a pseudo-terminal whose slave path is in the port box.
''' </summary>
Public Class Form1Tests
    ''' <summary>
    ''' The non-blocking flag lets a read on the master return at once when nothing is pending, so
    ''' Written does not hang once the form has stopped writing.
    ''' </summary>
    Private Const O_RDWR As Integer = 2, O_NOCTTY As Integer = &H100, O_NONBLOCK As Integer = &H800
    ''' <summary>
    ''' Every frame the form writes begins with these four bytes, and the third is the address set
    ''' on the form. ChangedAddressReachesEveryFrame changes that address to 4E.
    ''' </summary>
    Private Const Header As String = "FE FE 58 E0 "

    <DllImport("libc")> Private Shared Function posix_openpt(flags As Integer) As Integer
    End Function
    <DllImport("libc")> Private Shared Function grantpt(fd As Integer) As Integer
    End Function
    <DllImport("libc")> Private Shared Function unlockpt(fd As Integer) As Integer
    End Function
    <DllImport("libc")> Private Shared Function ptsname(fd As Integer) As IntPtr
    End Function
    ''' <summary>
    ''' The byte count comes back as an IntPtr. Written treats any value of zero or below, including
    ''' the error result of a non-blocking read with no data, as the end of the pending bytes.
    ''' </summary>
    <DllImport("libc")> Private Shared Function read(fd As Integer, buffer As Byte(), count As IntPtr) As IntPtr
    End Function
    <DllImport("libc")> Private Shared Function close(fd As Integer) As Integer
    End Function

    Private form As Form1
    Private master As Integer
    Private slavePath As String

    <SetUp> Public Sub OpenFormOnPseudoTerminal()
        ' The master has to be granted and unlocked before its slave path can be opened. The form
        ' opens that slave path as its serial port.
        master = posix_openpt(O_RDWR Or O_NOCTTY Or O_NONBLOCK)
        grantpt(master)
        unlockpt(master)
        slavePath = Marshal.PtrToStringAnsi(ptsname(master))
        form = New Form1()
        form.Show()
        ' The port box only takes effect when the settings panel collapses, so until then the
        ' label still shows the form's starting port.
        form.TextBox3.Text = slavePath
    End Sub

    <TearDown> Public Sub CloseForm()
        form.Dispose()
        close(master)
    End Sub

    ' Expanding and collapsing the settings panel applies the port box.
    Private Sub ApplySettings()
        ' The first click expands the panel and the second collapses it. Collapsing is what
        ' applies the port and baud rate.
        form.Button4.PerformClick()
        form.Button4.PerformClick()
    End Sub

    ' Every byte written since the last call, as hexadecimal pairs.
    Private Function Written() As String
        Dim buffer(4095) As Byte, bytes As String = ""
        ' Reads repeat until no bytes are left, so frames from several separate writes come back
        ' joined in one string. For example, reads of 7 bytes and then none give "FE FE 58 E0 07
        ' 00 FD".
        Dim count = read(master, buffer, New IntPtr(buffer.Length)).ToInt32()
        Do While count > 0
            ' BitConverter separates bytes with dashes. Replacing them with spaces, and putting a
            ' space before each chunk, makes the result match the spacing used by Header.
            bytes &= " " & BitConverter.ToString(buffer, 0, count).Replace("-", " ")
            count = read(master, buffer, New IntPtr(buffer.Length)).ToInt32()
        Loop
        Return bytes.TrimStart()
    End Function

    ' Frames at address 58 from their bodies, each body being the bytes after the header.
    Private Function Frames(bodies As String) As String
        ' Each "|" starts a new frame. For example, "07 00 FD|07 01 FD" becomes "FE FE 58 E0 07 00
        ' FD FE FE 58 E0 07 01 FD".
        Return Header & bodies.Replace("|", " " & Header)
    End Function

    Private Function Digit(index As Integer) As NumericUpDown
        Return form.Controls("NumericUpDown" & index)
    End Function

    Private Function Digits() As String
        ' Reads boxes 1 to 8 left to right as one string. Box values 1,4,5,5,7,5,0,0 give
        ' "14557500".
        Return String.Concat(Enumerable.Range(1, 8).Select(Function(i) Digit(i).Value))
    End Function

    Private Sub Click(menuItem As String)
        ' Only the direct drop-down items of each top-level menu are searched. An item key found
        ' under more than one menu would be clicked once for each of them.
        For Each menu As ToolStripMenuItem In form.MainMenuStrip.Items
            If menu.DropDownItems.ContainsKey(menuItem) Then menu.DropDownItems(menuItem).PerformClick()
        Next
    End Sub

    <Test> Public Sub StartShowsThePortInUse()
        ' Without ApplySettings, the label keeps the port the form starts with.
        Assert.AreEqual("COM11", form.Label2.Text)
    End Sub

    <Test> Public Sub CollapsingTheSettingsPanelAppliesPortAndBaudRate()
        form.Button4.PerformClick()
        Assert.AreEqual("Collapse", form.Button4.Text)
        form.TextBox4.Text = "19200"
        form.Button4.PerformClick()
        Assert.AreEqual("Expand", form.Button4.Text)
        Assert.AreEqual(slavePath, form.Label2.Text)
        Assert.AreEqual(slavePath, form.SerialPort1.PortName)
        Assert.AreEqual(19200, form.SerialPort1.BaudRate)
    End Sub

    <Test> Public Sub FreqEnterSendsTheDigits()
        ApplySettings()
        form.Button2.PerformClick()
        ' The starting digits 14557500 get a 0 appended and are zero-padded to 0145575000, then
        ' packed as two decimal digits per byte, lowest pair first: 00 50 57 45 01. The text box
        ' shows those bytes in decimal, highest first: 1, 69, 87, 80, 0.
        Assert.AreEqual(Frames("05 00 50 57 45 01 FD"), Written())
        Assert.AreEqual("Set F (MHz):  1,  69,  87,  80,  0", form.TextBox1.Text)
    End Sub

    <TestCase("Button1", "06 05", "10 06", "16 02 01", "16 42 00", "0F 10", "05 00 00 50 45 01 FD", "14550000")>
    <TestCase("Button3", "06 05", "10 06", "16 02 01", "16 42 01", "0F 11", "05 00 50 57 45 01 FD", "14557500")>
    <TestCase("Button5", "06 06", "10 09", "16 02 01", "16 42 00", "0F 10", "05 00 00 40 06 01 FD", "10640000")>
    <TestCase("Button6", "06 02", "10 04", "16 02 00", "16 42 00", "0F 10", "05 00 40 95 00 00 FD", "00095400")>
    <TestCase("Button7", "06 05", "10 03", "16 02 01", "16 42 00", "0F 10", "05 00 50 98 26 00 FD", "02698500")>
    <TestCase("Button8", "06 01", "10 02", "16 02 01", "16 42 00", "0F 10", "05 00 00 10 18 00 FD", "01810000")>
    <TestCase("Button9", "06 01", "10 00", "16 02 01", "16 42 00", "0F 10", "", "14557500")>
    Public Sub BandPresetSendsItsFramesAndCollapses(button As String, mode As String, tuningStep As String, preAmp As String, tone As String, duplex As String, frequency As String, shownDigits As String)
        ' The panel is opened first so that the checks below show the preset collapsing it and
        ' applying the port. The preset's frames can only be read here if it writes after the port
        ' is applied.
        form.Button4.PerformClick()
        DirectCast(form.Controls(button), Button).PerformClick()
        ' Each preset sends VFO A, mode, tuning step, preamp, tone and duplex in this order.
        ' Two-byte commands end in "FD FD 00 00 00" and three-byte ones in "FD 00 00 00".
        Dim expected = Frames("07 00 FD|" & mode & " FD FD 00 00 00|" & tuningStep & " FD FD 00 00 00|" &
                              preAmp & " FD 00 00 00|" & tone & " FD 00 00 00|" & duplex & " FD FD 00 00 00")
        ' Button9 sends no frequency frame, and the digits keep their starting value 14557500.
        If frequency <> "" Then expected &= " " & Frames(frequency)
        Assert.AreEqual(expected, Written())
        Assert.AreEqual(shownDigits, Digits())
        Assert.AreEqual("Expand", form.Button4.Text)
        Assert.AreEqual(slavePath, form.Label2.Text)
    End Sub

    <TestCase("VFOAToolStripMenuItem", "07 00 FD")>
    <TestCase("VFOBToolStripMenuItem", "07 01 FD")>
    <TestCase("ABToolStripMenuItem", "07 A0 FD")>
    <TestCase("SplitONToolStripMenuItem", "0F 01 FD FD 00 00 00")>
    <TestCase("SplitOFFToolStripMenuItem", "0F 00 FD FD 00 00 00")>
    <TestCase("USBToolStripMenuItem", "06 01 FD FD 00 00 00")>
    <TestCase("LSBToolStripMenuItem", "06 00 FD FD 00 00 00")>
    <TestCase("FMToolStripMenuItem", "06 05 FD FD 00 00 00")>
    <TestCase("WFMToolStripMenuItem", "06 06 FD FD 00 00 00")>
    <TestCase("AMToolStripMenuItem", "06 02 FD FD 00 00 00")>
    <TestCase("RTTYToolStripMenuItem", "06 04 FD FD 00 00 00")>
    <TestCase("HzToolStripMenuItem", "10 00 FD FD 00 00 00")>
    <TestCase("HzToolStripMenuItem1", "10 01 FD FD 00 00 00")>
    <TestCase("KHzToolStripMenuItem", "10 02 FD FD 00 00 00")>
    <TestCase("KHzToolStripMenuItem1", "10 03 FD FD 00 00 00")>
    <TestCase("KHzToolStripMenuItem2", "10 04 FD FD 00 00 00")>
    <TestCase("KHzToolStripMenuItem3", "10 05 FD FD 00 00 00")>
    <TestCase("KHzToolStripMenuItem4", "10 06 FD FD 00 00 00")>
    <TestCase("KHzToolStripMenuItem5", "10 08 FD FD 00 00 00")>
    <TestCase("KHzToolStripMenuItem6", "10 09 FD FD 00 00 00")>
    <TestCase("ONToolStripMenuItem", "16 02 01 FD 00 00 00")>
    <TestCase("OFFToolStripMenuItem", "16 02 00 FD 00 00 00")>
    <TestCase("ATTONToolStripMenuItem", "11 20 FD FD 00 00 00")>
    <TestCase("ATTOFFToolStripMenuItem", "11 00 FD FD 00 00 00")>
    <TestCase("CTCSSONToolStripMenuItem", "16 42 01 FD 00 00 00")>
    <TestCase("TOFFToolStripMenuItem", "16 42 00 FD 00 00 00")>
    <TestCase("DUPToolStripMenuItem1", "0F 11 FD FD 00 00 00")>
    <TestCase("DUPToolStripMenuItem2", "0F 12 FD FD 00 00 00")>
    <TestCase("DUPOFFToolStripMenuItem", "0F 10 FD FD 00 00 00")>
    <TestCase("CompONNToolStripMenuItem", "16 44 01 FD 00 00 00")>
    <TestCase("CompOFFToolStripMenuItem", "16 44 00 FD 00 00 00")>
    Public Sub MenuItemSendsItsFrame(menuItem As String, body As String)
        ApplySettings()
        Click(menuItem)
        ' A single frame needs no "|", so the header is simply prefixed to the body.
        Assert.AreEqual(Header & body, Written())
    End Sub

    ' Together with FreqEnterSendsTheDigits, every digit 0 to 9 is packed into an upper half.
    <TestCase("41326899", "05 90 89 26 13 04 FD")>
    <TestCase("03660000", "05 00 00 60 36 00 FD")>
    Public Sub TwoDecimalDigitsArePackedIntoOneByte(enteredDigits As String, body As String)
        ApplySettings()
        For i = 1 To 8
            ' Each character sets one box, with the leftmost character going to box 1.
            Digit(i).Value = Val(enteredDigits(i - 1))
        Next
        form.Button2.PerformClick()
        Assert.AreEqual(Frames(body), Written())
    End Sub

    <TestCase("ONToolStripMenuItem")>
    <TestCase("OFFToolStripMenuItem")>
    <TestCase("CTCSSONToolStripMenuItem")>
    <TestCase("TOFFToolStripMenuItem")>
    <TestCase("CompONNToolStripMenuItem")>
    <TestCase("CompOFFToolStripMenuItem")>
    Public Sub ThreeByteCommandLeavesTheNextTwoByteFrameEndingAtIndex7(threeByteItem As String)
        ApplySettings()
        Click(threeByteItem)
        ' The three-byte frame is read and discarded, so only the duplex frame is compared. It
        ' must match the full frame that DUPOFF sends on its own.
        Written()
        Click("DUPOFFToolStripMenuItem")
        Assert.AreEqual(Frames("0F 10 FD FD 00 00 00"), Written())
    End Sub

    <Test> Public Sub VfoAClearsTheA0OfAEqualsB()
        ApplySettings()
        Click("ABToolStripMenuItem")
        Click("VFOAToolStripMenuItem")
        ' The A0 byte of A=B must not carry over: the VFO A frame that follows has 00 in that
        ' position.
        Assert.AreEqual(Frames("07 A0 FD|07 00 FD"), Written())
    End Sub

    <Test> Public Sub ChangedAddressReachesEveryFrame()
        ApplySettings()
        ' The panel is reopened so the address box can be changed. &H4E is 78, the second value
        ' shown in the text box below.
        form.Button4.PerformClick()
        form.NumericUpDown11.Value = &H4E
        Click("VFOBToolStripMenuItem")
        Click("VFOAToolStripMenuItem")
        Click("USBToolStripMenuItem")
        ' The text box shows the USB frame's bytes in decimal without its terminator: FE, 4E, E0,
        ' 06, 01.
        Assert.AreEqual("USB:  254,  78,  224,  6,  1", form.TextBox1.Text)
        form.Button2.PerformClick()
        ' Replacing "58" changes only the address, since no body byte here is 58.
        Assert.AreEqual(Frames("07 01 FD|07 00 FD|06 01 FD FD 00 00 00|05 00 50 57 45 01 FD").Replace("58", "4E"), Written())
    End Sub

    <Test> Public Sub PortThatDoesNotExistThrows()
        form.TextBox3.Text = slavePath & "-missing"
        ApplySettings()
        ' Applying a missing port does not throw; the failure only shows when the frequency is
        ' sent.
        Assert.Throws(Of IO.IOException)(Sub() form.Button2.PerformClick())
    End Sub

    <Test> Public Sub BaudRateThatIsNoNumberThrows()
        form.Button4.PerformClick()
        form.TextBox4.Text = "fast"
        ' The non-numeric baud rate is only converted when the panel collapses, so that second
        ' click is where the exception comes from.
        Assert.Throws(Of InvalidCastException)(Sub() form.Button4.PerformClick())
    End Sub
End Class
