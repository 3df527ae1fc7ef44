''' <summary>
''' Sends fixed-layout byte frames over SerialPort1 to the device whose address is chosen in
''' NumericUpDown11. Four 12-element byte arrays hold the frames, and every write starts at index 1.
''' Form1_Load fills their shared header and end bytes, and each command method patches bytes 5 to 8
''' of one array before a Close, Open, Write, Close cycle. A frequency goes from eight NumericUpDown
''' digits through Nastavuj, which packs them two to a byte via Vyssi_rad and Zaklad into bajts and
''' sends it with Posli_bajty. Preset buttons call Nastav_com, then a fixed series of command
''' methods, then a frequency preset, and finally Sroluj. The arrays, b0 to b9 and colapse are
''' shared state that each method leaves changed for the next one.
''' </summary>
Public Class Form1
    '  variables for serial bytes
    '  default values
    Private b0, b1, b2, b3, b4, b5, b6, b7, b8, b9, colapse As Byte
    ''' <summary>
    ''' Each array has upper bound 11, so it holds 12 elements; index 0 is never written or sent.
    ''' bajts is the digit frame built by Nastavuj and overwritten by Cti_serial, vfo_a and vfo_b
    ''' are frames whose 253 sits at index 7, and povel_2b is the general command frame whose bytes
    ''' 5 to 8 most methods rewrite.
    ''' </summary>
    Dim bajts(11), vfo_a(11), vfo_b(11), povel_2b(11) As Byte

    ''' <summary>
    ''' Fills the bytes the command methods never touch: bytes 1 and 2 are 254, byte 3 is the
    ''' address and byte 4 is 224. The 253 after the payload is at index 11 for bajts and index 7
    ''' for vfo_a and vfo_b. povel_2b has 253 at both 7 and 8, so one-byte and two-byte payloads
    ''' each end on a 253. Bytes 9 to 11 of povel_2b stay 0 and are still sent by its 11-byte
    ''' writes.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Button4_Click_1 and Sroluj later replace this with TextBox3.Text.
        Label2.Text = SerialPort1.PortName
        ' Button4_Click_1 treats 0 as collapsed, so its first click expands the form.
        colapse = 0
        bajts(1) = 254
        vfo_a(1) = 254
        vfo_b(1) = 254
        povel_2b(1) = 254

        bajts(2) = 254
        vfo_a(2) = 254
        vfo_b(2) = 254
        povel_2b(2) = 254

        ' The address comes from the hexadecimal NumericUpDown11, whose range of 0 to 255 always
        ' fits in a Byte. Nastavuj reads it again for bajts, and NumericUpDown11_ValueChanged copies
        ' each new value into vfo_a, vfo_b and povel_2b.
        bajts(3) = NumericUpDown11.Value
        vfo_a(3) = NumericUpDown11.Value
        vfo_b(3) = NumericUpDown11.Value
        povel_2b(3) = NumericUpDown11.Value
        
        bajts(4) = 224
        vfo_a(4) = 224
        vfo_b(4) = 224
        povel_2b(4) = 224

        ' These give each frame a starting command in bytes 5 and 6 before any command method has
        ' run.
        bajts(5) = 5
        vfo_a(5) = 7
        vfo_a(6) = 0
        vfo_b(5) = 7
        vfo_b(6) = 1
        povel_2b(5) = 15
        povel_2b(6) = 1

        bajts(11) = 253
        vfo_a(7) = 253
        vfo_b(7) = 253
        povel_2b(7) = 253
        povel_2b(8) = 253
    End Sub

    ''' <summary>
    ''' Runs Zaklad on the even digits b2, b4, b6 and b8, using b0 to pass each value in and out.
    ''' Each digit moves into the upper four bits before Nastavuj adds its odd neighbour; for
    ''' example, b2 = 4 becomes 64.
    ''' </summary>
    Private Sub Vyssi_rad()
        b0 = b2
        Zaklad()
        b2 = b0
        b0 = b4
        Zaklad()
        b4 = b0
        b0 = b6
        Zaklad()
        b6 = b0
        b0 = b8
        Zaklad()
        b8 = b0
    End Sub

    ''' <summary>
    ''' Maps a digit 0 to 9 onto digit × 16 through a chain of separate Ifs. Every result for 1 to 9
    ''' is 16 or more and matches no later test, so a value is shifted only once. Values above 9
    ''' pass through unchanged, so the packing in Nastavuj holds only for digits 0 to 9.
    ''' </summary>
    Private Sub Zaklad()
        If (b0 = 0) Then
            b0 = 0
        End If
        If (b0 = 1) Then
            b0 = 16
        End If
        If (b0 = 2) Then
            b0 = 32
        End If
        If (b0 = 3) Then
            b0 = 48
        End If
        If (b0 = 4) Then
            b0 = 64
        End If
        If (b0 = 5) Then
            b0 = 80
        End If
        If (b0 = 6) Then
            b0 = 96
        End If
        If (b0 = 7) Then
            b0 = 112
        End If
        If (b0 = 8) Then
            b0 = 128
        End If
        If (b0 = 9) Then
            b0 = 144
        End If
    End Sub

    ''' <summary>
    ''' Closes the port first because SerialPort rejects a PortName change while it is open. The
    ''' port stays closed, and each later send reopens it with the new name and baud rate.
    ''' TextBox4.Text is converted implicitly to Integer, so non-numeric text throws
    ''' InvalidCastException before BaudRate is set.
    ''' </summary>
    Private Sub Nastav_com()
        SerialPort1.Close()
        SerialPort1.PortName = TextBox3.Text
        Dim bau As Integer
        bau = TextBox4.Text
        SerialPort1.BaudRate = bau
    End Sub

    ''' <summary>
    ''' Keeps the address byte of the three command frames in step with the control. bajts is not
    ''' touched here because Nastavuj and Timer1_Tick read the control again each time.
    ''' </summary>
    Private Sub NumericUpDown11_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown11.ValueChanged
        vfo_a(3) = NumericUpDown11.Value
        vfo_b(3) = NumericUpDown11.Value
        povel_2b(3) = NumericUpDown11.Value
    End Sub

    ''' <summary>
    ''' Reopening applies any settings from Nastav_com before bajts(1) to bajts(11) are sent; unlike
    ''' the command methods, this leaves the port open.
    ''' </summary>
    Private Sub Posli_bajty()
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(bajts, 1, 11)
    End Sub

    ''' <summary>
    ''' Builds the digit frame from NumericUpDown1 to 8. NumericUpDown1 goes alone into byte 10, and
    ''' each later pair fills one byte from byte 9 down to byte 6, with the first digit in the upper
    ''' four bits. Example from F145M500 (digits 1,4,5,5,0,0,0,0): b2 = 4 becomes 64 and b4 = 5
    ''' becomes 80, so bytes 10 to 6 are 1, 69, 80, 0, 0. The Decimal values are converted to Byte
    ''' implicitly, which throws outside 0 to 255.
    ''' </summary>
    Private Sub Nastavuj()
        bajts(3) = NumericUpDown11.Value
        b1 = NumericUpDown1.Value
        b2 = NumericUpDown2.Value
        b3 = NumericUpDown3.Value
        b4 = NumericUpDown4.Value
        b5 = NumericUpDown5.Value
        b6 = NumericUpDown6.Value
        b7 = NumericUpDown7.Value
        b8 = NumericUpDown8.Value
        ' b9 is always 0 here, so byte 6 carries only b8 in its upper four bits; the b9 = 0 in
        ' each preset is overwritten by this line.
        b9 = 0
        ' Must come after all eight reads and before the sums, because it replaces b2, b4, b6 and
        ' b8 in place.
        Vyssi_rad()
        bajts(6) = b8 + b9
        bajts(7) = b6 + b7
        bajts(8) = b4 + b5
        bajts(9) = b2 + b3
        bajts(10) = b1
        ' Str puts a leading space before each non-negative number, so the status text reads like
        ' " 1,  69".
        TextBox1.Text = "Set F (MHz): " & Str(bajts(10)) & ", " & Str(bajts(9)) & ", " & Str(bajts(8)) & ", " & Str(bajts(7)) & ", " & Str(bajts(6))
        Posli_bajty()
    End Sub

    ''' <summary>
    ''' Reads at most 11 bytes into bajts(1) to bajts(11), and only while data is already buffered.
    ''' It never waits, so any index left without a byte keeps its previous contents, and a short
    ''' reply leaves old and new bytes mixed.
    ''' </summary>
    Private Sub Cti_serial()
        '  get serial bytes from IC-706
        For i = 1 To 11
            If SerialPort1.BytesToRead > 0 Then
                bajts(i) = SerialPort1.ReadByte()
            End If
        Next

        ' Shows bytes 10 down to 6, the positions Nastavuj fills, in the same order as the "Set F"
        ' text.
        TextBox1.Text = "SYNC Dusimplex TX: " & Str(bajts(10)) & ", " & Str(bajts(9)) & ", " & Str(bajts(8)) & ", " & Str(bajts(7)) & ", " & Str(bajts(6))
    End Sub

    ''' <summary>
    ''' Polls the input twice, rebuilds the bajts header, then sends vfo_b, bajts, vfo_a and
    ''' povel_2b in that order, each in its own cycle. The first reads and the first Write happen
    ''' before any Open, so the port must already be open on entry, as Posli_bajty leaves it.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '  operation with serial port
        For i = 1 To 2
            Cti_serial()
        Next
        ' Restores the header, byte 5 and the 253 at index 11 over whatever Cti_serial read, and
        ' forces bytes 9 and 10 to 80 and 0. Bytes 6 to 8 keep what was read or left by Nastavuj.
        bajts(1) = 254
        bajts(2) = 254
        bajts(3) = NumericUpDown11.Value
        bajts(4) = 224
        bajts(5) = 5
        bajts(9) = 80
        bajts(10) = 0
        bajts(11) = 253

        ' vfo_b is sent with 11 bytes here, so indices 8 to 11 follow its 253 at index 7; the
        ' shown code never sets those indices in vfo_b.
        SerialPort1.Write(vfo_b, 1, 11)
        SerialPort1.Close()

        SerialPort1.Open()
        SerialPort1.Write(bajts, 1, 11)
        SerialPort1.Close()

        SerialPort1.Open()
        ' vfo_a still holds 160 in byte 6 if A_Bsub was the last method to change it.
        SerialPort1.Write(vfo_a, 1, 11)
        SerialPort1.Close()

        ' This open and close has no write between them, so nothing is sent in this cycle.
        SerialPort1.Open()
        SerialPort1.Close()

        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        SerialPort1.Close()
    End Sub

    ''' <summary>
    ''' Byte 5 = 15 is shared with the duplex methods, which use byte 6 values 16, 17 and 18. Here
    ''' byte 6 is 1, and the bytes stay in povel_2b until another command replaces them.
    ''' </summary>
    Private Sub Split_ON()
        povel_2b(5) = &HF
        povel_2b(6) = 1
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        ' Only bytes 2 to 6 appear in the status text; byte 1 and the 253 bytes are left out.
        TextBox1.Text = "SPLIT ON: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6))
        SerialPort1.Close()
    End Sub

    ''' <summary>
    ''' Port settings come first so every later send uses TextBox3 and TextBox4. Then come the VFO,
    ''' mode, step, preamp, tone and duplex frames, then the digits through F145M500 and Nastavuj,
    ''' and last Sroluj. Each step opens and closes the port itself, so the frames go out strictly
    ''' one after another.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Nastav_com()
        VFO_Asub()
        FMsub()
        Step12k5sub()
        PREONsub()
        ToneOFF_sub()
        SIMPsub()
        F145M500()
        Sroluj()
    End Sub


    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Nastavuj()
    End Sub

    ''' <summary>
    ''' Sends only bytes 1 to 7 of povel_2b, enough for a one-byte payload ending on index 7. The
    ''' two-byte methods put 253 back at index 7 after sending, which keeps this true. Button6
    ''' clicks are handled by Button6_Click_1.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 7)
        SerialPort1.Close()

    End Sub

    ''' <summary>
    ''' Resets bytes 5 and 6 of both VFO frames to 7/0 and 7/1, which also undoes the 160 that
    ''' A_Bsub leaves in vfo_a(6). Seven bytes are sent, ending on vfo_a(7) = 253. The status text
    ''' is assigned before Open and Write, so it changes even if either throws.
    ''' </summary>
    Private Sub VFO_Asub()

        vfo_a(5) = 7
        vfo_a(6) = 0
        vfo_b(5) = 7
        vfo_b(6) = 1
        SerialPort1.Close()
        SerialPort1.Open()
        TextBox1.Text = "VFO A: " & Str(vfo_a(2)) & ", " & Str(vfo_a(3)) & ", " & Str(vfo_a(4)) & ", " & Str(vfo_a(5)) & ", " & Str(vfo_a(6))
        SerialPort1.Write(vfo_a, 1, 7)
        SerialPort1.Close()
    End Sub


    ''' <summary>
    ''' Mirror of VFO_Asub for vfo_b; it rewrites vfo_a as well, so either method clears the A_Bsub
    ''' change.
    ''' </summary>
    Private Sub VFO_Bsub()

        vfo_a(5) = 7
        vfo_a(6) = 0
        vfo_b(5) = 7
        vfo_b(6) = 1

        SerialPort1.Close()
        SerialPort1.Open()
        TextBox1.Text = "VFO B: " & Str(vfo_b(2)) & ", " & Str(vfo_b(3)) & ", " & Str(vfo_b(4)) & ", " & Str(vfo_b(5)) & ", " & Str(vfo_b(6))

        SerialPort1.Write(vfo_b, 1, 7)
        SerialPort1.Close()
    End Sub

    ''' <summary>
    ''' Same bytes and steps as Split_ON; the menu item calls Split_ON.
    ''' </summary>
    Private Sub Split_ONsub()
        povel_2b(5) = &HF
        povel_2b(6) = 1
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "SPLIT ON: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6))
        SerialPort1.Close()
    End Sub
    ''' <summary>
    ''' Sets vfo_a(6) to 160 and leaves it there after sending. A later vfo_a send from Timer1_Tick
    ''' repeats this frame until VFO_Asub or VFO_Bsub puts 0 back.
    ''' </summary>
    Private Sub A_Bsub()

        vfo_a(5) = 7
        vfo_a(6) = &HA0
        SerialPort1.Close()
        SerialPort1.Open()
        TextBox1.Text = "A=B: " & Str(vfo_a(2)) & ", " & Str(vfo_a(3)) & ", " & Str(vfo_a(4)) & ", " & Str(vfo_a(5)) & ", " & Str(vfo_a(6))
        SerialPort1.Write(vfo_a, 1, 7)
        SerialPort1.Close()
    End Sub
    ''' <summary>
    ''' Differs from Split_ON only in byte 6, which is 0 here.
    ''' </summary>
    Private Sub Split_OFFsub()

        povel_2b(5) = &HF
        povel_2b(6) = 0
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "SPLIT OFF: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6))
        SerialPort1.Close()

    End Sub


    ''' <summary>
    ''' USBsub, LSBsub, AMsub, RTTYsub, FMsub and WFMsub all write 6 to byte 5 and differ only in
    ''' byte 6: 1, 0, 2, 4, 5 and 6.
    ''' </summary>
    Private Sub USBsub()

        povel_2b(5) = 6
        povel_2b(6) = 1
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "USB: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6))
        SerialPort1.Close()
    End Sub

    Private Sub LSBsub()

        povel_2b(5) = 6
        povel_2b(6) = 0
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "LSB: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6))
        SerialPort1.Close()
    End Sub


    ''' <summary>
    ''' Byte 5 = 17 with byte 6 = 32 here and 0 in ATTOFFsub. Index 7 keeps its 253, so the payload
    ''' is one byte.
    ''' </summary>
    Private Sub ATTONsub()

        povel_2b(5) = 17
        povel_2b(6) = 32
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "ATT ON: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6))
        SerialPort1.Close()
    End Sub

    Private Sub ATTOFFsub()

        povel_2b(5) = 17
        povel_2b(6) = 0
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "ATT OFF: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6))

        SerialPort1.Close()
    End Sub

    ''' <summary>
    ''' Two-byte layout: byte 5 = 22, byte 6 chooses the setting (2 here, 66 for tone, 68 for
    ''' compression), and byte 7 is 1 for on or 0 for off. This moves the 253 to index 8, which is
    ''' written again here too.
    ''' </summary>
    Private Sub PREONsub()

        povel_2b(5) = 22
        povel_2b(6) = 2
        povel_2b(7) = 1
        povel_2b(8) = 253
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "PRE ON: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6)) & ", " & Str(povel_2b(7))

        SerialPort1.Close()
        ' Puts 253 back at index 7, because the one-byte commands never write index 7; without
        ' this, the next one of them would send a stray 1 or 0 there. The restore comes after
        ' Close, so if Open or Write throws, index 7 keeps the payload value.
        povel_2b(7) = 253
    End Sub

    ''' <summary>
    ''' Same frame as PREONsub except that byte 7 is 0.
    ''' </summary>
    Private Sub PREOFFsub()

        povel_2b(5) = 22
        povel_2b(6) = 2
        povel_2b(7) = 0
        povel_2b(8) = 253
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "PRE OFF: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6)) & ", " & Str(povel_2b(7))

        SerialPort1.Close()
        povel_2b(7) = 253
    End Sub

    ''' <summary>
    ''' Byte 6 = 66 in the two-byte layout; Tone_sub and ToneOFF_sub differ only in byte 7.
    ''' </summary>
    Private Sub Tone_sub()

        povel_2b(5) = 22
        povel_2b(6) = &H42
        povel_2b(7) = 1
        povel_2b(8) = 253
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "TONE: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6)) & ", " & Str(povel_2b(7))
        SerialPort1.Close()
        povel_2b(7) = 253
    End Sub

    Private Sub ToneOFF_sub()

        povel_2b(5) = 22
        povel_2b(6) = &H42
        povel_2b(7) = 0
        povel_2b(8) = 253
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "TONE OFF: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6)) & ", " & Str(povel_2b(7))
        SerialPort1.Close()
        povel_2b(7) = 253
    End Sub


    ''' <summary>
    ''' With colapse 1, the form is expanded, so a click shrinks it to 142 and applies TextBox3 and
    ''' TextBox4 through Nastav_com. Expanding to 252 applies nothing, so edits to the port fields
    ''' take effect only on collapse or when a preset button runs.
    ''' </summary>
    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        If colapse = 1 Then
            Nastav_com()
            Label2.Text = TextBox3.Text

            Me.Height = 142
            Button4.Text = "Expand"
            colapse = 0
        Else
            Me.Height = 252
            Button4.Text = "Collapse"
            colapse = 1
        End If
    End Sub

    ''' <summary>
    ''' Byte 6 = 5, within the group whose byte 5 is 6.
    ''' </summary>
    Private Sub FMsub()

        povel_2b(5) = 6
        povel_2b(6) = 5
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "FM: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6))


        SerialPort1.Close()
    End Sub

    Private Sub AMsub()

        povel_2b(5) = 6
        povel_2b(6) = 2
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "AM: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6))

        SerialPort1.Close()
    End Sub

    Private Sub WFMsub()

        povel_2b(5) = 6
        povel_2b(6) = 6
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "WFM: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6))


        SerialPort1.Close()
    End Sub

    Private Sub RTTYsub()

        povel_2b(5) = 6
        povel_2b(6) = 4
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "RTTY: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6))


        SerialPort1.Close()
    End Sub

    ''' <summary>
    ''' Every step method writes 16 to byte 5 and differs only in byte 6: 10 Hz 0, 100 Hz 1, 1 kHz
    ''' 2, 5 kHz 3, 9 kHz 4, 10 kHz 5, 12.5 kHz 6, 25 kHz 8 and 100 kHz 9.
    ''' </summary>
    Private Sub Step1ksub()

        povel_2b(5) = &H10
        povel_2b(6) = 2
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "1kHz: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6))


        SerialPort1.Close()
    End Sub

    Private Sub Step9ksub()

        povel_2b(5) = &H10
        povel_2b(6) = 4
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "9kHz: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6))


        SerialPort1.Close()
    End Sub

    Private Sub Step12k5sub()

        povel_2b(5) = &H10
        povel_2b(6) = 6
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "12.5kHz: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6))


        SerialPort1.Close()
    End Sub

    Private Sub Step25ksub()

        povel_2b(5) = &H10
        povel_2b(6) = 8
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "25kHz: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6))


        SerialPort1.Close()
    End Sub

    Private Sub Step100ksub()

        povel_2b(5) = &H10
        povel_2b(6) = 9
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "100kHz: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6))


        SerialPort1.Close()
    End Sub

    Private Sub Step100Hsub()

        povel_2b(5) = &H10
        povel_2b(6) = 1
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "100Hz: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6))


        SerialPort1.Close()
    End Sub

    Private Sub Step10Hsub()

        povel_2b(5) = &H10
        povel_2b(6) = 0
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "10Hz: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6))


        SerialPort1.Close()
    End Sub

    ''' <summary>
    ''' Byte 5 = 15 with byte 6 = 18; Dup_minus_sub uses 17 and SIMPsub uses 16 under the same byte
    ''' 5.
    ''' </summary>
    Private Sub DUP_plus_sub()

        povel_2b(5) = 15
        povel_2b(6) = 18
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "Duplex + : " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6))

        SerialPort1.Close()
    End Sub

    Private Sub Dup_minus_sub()

        povel_2b(5) = 15
        povel_2b(6) = 17
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "Duplex - : " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6))

        SerialPort1.Close()
    End Sub

    Private Sub SIMPsub()

        povel_2b(5) = 15
        povel_2b(6) = 16
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "Duplex Off: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6))


        SerialPort1.Close()
    End Sub

    ''' <summary>
    ''' Byte 6 = 68 in the two-byte layout; index 7 is put back to 253 afterwards, as in PREONsub.
    ''' </summary>
    Private Sub CompON_sub()

        povel_2b(5) = 22
        povel_2b(6) = 68
        povel_2b(7) = 1
        povel_2b(8) = 253
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "COMP: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6)) & ", " & Str(povel_2b(7))
        SerialPort1.Close()
        povel_2b(7) = 253
    End Sub

    Private Sub CompOFF_sub()

        povel_2b(5) = 22
        povel_2b(6) = 68
        povel_2b(7) = 0
        povel_2b(8) = 253
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "Comp OFF: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6)) & ", " & Str(povel_2b(7))
        SerialPort1.Close()
        povel_2b(7) = 253
    End Sub
    Private Sub Step5ksub()

        povel_2b(5) = &H10
        povel_2b(6) = 3
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "5kHz: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6))


        SerialPort1.Close()
    End Sub
    Private Sub Step10ksub()

        povel_2b(5) = &H10
        povel_2b(6) = 5
        SerialPort1.Close()
        SerialPort1.Open()
        SerialPort1.Write(povel_2b, 1, 11)
        TextBox1.Text = "10kHz: " & Str(povel_2b(2)) & ", " & Str(povel_2b(3)) & ", " & Str(povel_2b(4)) & ", " & Str(povel_2b(5)) & ", " & Str(povel_2b(6))


        SerialPort1.Close()
    End Sub

    ''' <summary>
    ''' Writes the digits into NumericUpDown1 to 8 and lets Nastavuj read them back, so the controls
    ''' show the preset afterwards. A value outside a control's Minimum–Maximum throws
    ''' ArgumentOutOfRangeException before anything is sent.
    ''' </summary>
    Private Sub F145M500()
        NumericUpDown1.Value = 1
        NumericUpDown2.Value = 4
        NumericUpDown3.Value = 5
        NumericUpDown4.Value = 5
        NumericUpDown5.Value = 0
        NumericUpDown6.Value = 0
        NumericUpDown7.Value = 0
        NumericUpDown8.Value = 0
        b9 = 0
        Nastavuj()
    End Sub

    ''' <summary>
    ''' Digits 1,4,5,5,7,5,0,0 pack to bytes 10 to 6 = 1, 69, 87, 80, 0.
    ''' </summary>
    Private Sub F145M575()
        NumericUpDown1.Value = 1
        NumericUpDown2.Value = 4
        NumericUpDown3.Value = 5
        NumericUpDown4.Value = 5
        NumericUpDown5.Value = 7
        NumericUpDown6.Value = 5
        NumericUpDown7.Value = 0
        NumericUpDown8.Value = 0
        b9 = 0
        Nastavuj()
    End Sub

    ''' <summary>
    ''' Digits 1,0,6,4,0,0,0,0 pack to bytes 10 to 6 = 1, 6, 64, 0, 0.
    ''' </summary>
    Private Sub F106M4()
        NumericUpDown1.Value = 1
        NumericUpDown2.Value = 0
        NumericUpDown3.Value = 6
        NumericUpDown4.Value = 4
        NumericUpDown5.Value = 0
        NumericUpDown6.Value = 0
        NumericUpDown7.Value = 0
        NumericUpDown8.Value = 0
        b9 = 0
        Nastavuj()
    End Sub
    ''' <summary>
    ''' Digits 0,1,8,1,0,0,0,0 pack to bytes 10 to 6 = 0, 24, 16, 0, 0.
    ''' </summary>
    Private Sub F18M1()
        NumericUpDown1.Value = 0
        NumericUpDown2.Value = 1
        NumericUpDown3.Value = 8
        NumericUpDown4.Value = 1
        NumericUpDown5.Value = 0
        NumericUpDown6.Value = 0
        NumericUpDown7.Value = 0
        NumericUpDown8.Value = 0
        b9 = 0
        Nastavuj()
    End Sub
    ''' <summary>
    ''' Digits 0,0,0,9,5,4,0,0 pack to bytes 10 to 6 = 0, 0, 149, 64, 0, since 9 becomes 144.
    ''' </summary>
    Private Sub F954()
        NumericUpDown1.Value = 0
        NumericUpDown2.Value = 0
        NumericUpDown3.Value = 0
        NumericUpDown4.Value = 9
        NumericUpDown5.Value = 5
        NumericUpDown6.Value = 4
        NumericUpDown7.Value = 0
        NumericUpDown8.Value = 0
        b9 = 0
        Nastavuj()
    End Sub
    ''' <summary>
    ''' Digits 0,2,6,9,8,5,0,0 pack to bytes 10 to 6 = 0, 38, 152, 80, 0.
    ''' </summary>
    Private Sub F27M()
        NumericUpDown1.Value = 0
        NumericUpDown2.Value = 2
        NumericUpDown3.Value = 6
        NumericUpDown4.Value = 9
        NumericUpDown5.Value = 8
        NumericUpDown6.Value = 5
        NumericUpDown7.Value = 0
        NumericUpDown8.Value = 0
        b9 = 0
        Nastavuj()
    End Sub

    ''' <summary>
    ''' Same order as Button1_Click, with WFMsub, Step100ksub and F106M4 in place of FM, 12.5 kHz
    ''' and F145M500.
    ''' </summary>
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Nastav_com()
        VFO_Asub()
        WFMsub()
        Step100ksub()
        PREONsub()
        ToneOFF_sub()
        SIMPsub()
        F106M4()
        Sroluj()
    End Sub

    ''' <summary>
    ''' Turns tone on and sends the Dup_minus_sub frame where the other presets send SIMPsub, before
    ''' F145M575.
    ''' </summary>
    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Nastav_com()
        VFO_Asub()
        FMsub()
        Step12k5sub()
        PREONsub()
        Tone_sub()
        Dup_minus_sub()
        F145M575()
        Sroluj()
    End Sub

    ''' <summary>
    ''' The only preset that sends PREOFFsub; it uses AM and the 9 kHz step with F954.
    ''' </summary>
    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        Nastav_com()
        VFO_Asub()
        AMsub()
        Step9ksub()
        PREOFFsub()
        ToneOFF_sub()
        SIMPsub()
        F954()
        Sroluj()
    End Sub

    ''' <summary>
    ''' Same as Button1_Click except for Step5ksub and F27M.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        Nastav_com()
        VFO_Asub()
        FMsub()
        Step5ksub()
        PREONsub()
        ToneOFF_sub()
        SIMPsub()
        F27M()
        Sroluj()
    End Sub

    ''' <summary>
    ''' Uses USBsub and Step1ksub with F18M1.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        Nastav_com()
        VFO_Asub()
        USBsub()
        Step1ksub()
        PREONsub()
        ToneOFF_sub()
        SIMPsub()
        F18M1()
        Sroluj()
    End Sub

    ''' <summary>
    ''' No frequency preset is called, so the digit frame is not sent and NumericUpDown1 to 8 keep
    ''' their values.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        Nastav_com()
        VFO_Asub()
        USBsub()
        Step10Hsub()
        PREONsub()
        ToneOFF_sub()
        SIMPsub()
        Sroluj()
    End Sub

    ''' <summary>
    ''' Puts the form into the collapsed state without calling Nastav_com; the preset buttons call
    ''' it at their start, so the label matches the port in use.
    ''' </summary>
    Private Sub Sroluj()
        Label2.Text = TextBox3.Text

        Button4.Text = "Expand"
        Me.Height = 142
        colapse = 0
    End Sub

    Private Sub VFOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VFOToolStripMenuItem.Click
    End Sub

    ''' <summary>
    ''' The menu items call the command methods directly, without Nastav_com, so each send uses the
    ''' port name and baud rate last applied.
    ''' </summary>
    Private Sub VFOAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VFOAToolStripMenuItem.Click
        VFO_Asub()
    End Sub

    Private Sub VFOBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VFOBToolStripMenuItem.Click
        VFO_Bsub()
    End Sub


    Private Sub ABToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABToolStripMenuItem.Click
        A_Bsub()
    End Sub

    Private Sub SplitONToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplitONToolStripMenuItem.Click
        ' The menu calls Split_ON rather than Split_ONsub; both send the same bytes.
        Split_ON()
    End Sub

    Private Sub SplitOFFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplitOFFToolStripMenuItem.Click
        Split_OFFsub()
    End Sub

    Private Sub USBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles USBToolStripMenuItem.Click
        USBsub()
    End Sub

    Private Sub LSBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LSBToolStripMenuItem.Click
        LSBsub()
    End Sub

    Private Sub FMToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FMToolStripMenuItem.Click
        FMsub()
    End Sub

    Private Sub WFMToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WFMToolStripMenuItem.Click
        WFMsub()
    End Sub

    Private Sub AMToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AMToolStripMenuItem.Click
        AMsub()
    End Sub

    Private Sub RTTYToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTTYToolStripMenuItem.Click
        RTTYsub()
    End Sub

    Private Sub HzToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HzToolStripMenuItem.Click
        Step10Hsub()
    End Sub

    Private Sub HzToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HzToolStripMenuItem1.Click
        Step100Hsub()
    End Sub

    Private Sub KHzToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KHzToolStripMenuItem.Click
        Step1ksub()
    End Sub

    Private Sub KHzToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KHzToolStripMenuItem1.Click
        Step5ksub()
    End Sub

    Private Sub KHzToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KHzToolStripMenuItem2.Click
        Step9ksub()
    End Sub

    Private Sub KHzToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KHzToolStripMenuItem3.Click
        Step10ksub()
    End Sub

    Private Sub KHzToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KHzToolStripMenuItem4.Click
        Step12k5sub()
    End Sub

    Private Sub KHzToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KHzToolStripMenuItem5.Click
        Step25ksub()
    End Sub

    Private Sub KHzToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KHzToolStripMenuItem6.Click
        Step100ksub()
    End Sub

    Private Sub ONToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ONToolStripMenuItem.Click
        PREONsub()
    End Sub

    Private Sub OFFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OFFToolStripMenuItem.Click
        PREOFFsub()
    End Sub

    Private Sub ATTONToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ATTONToolStripMenuItem.Click
        ATTONsub()
    End Sub

    Private Sub ATTOFFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ATTOFFToolStripMenuItem.Click
        ATTOFFsub()
    End Sub

    Private Sub CTCSSONToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CTCSSONToolStripMenuItem.Click
        ' Tone_sub leaves byte 7 at 253 after its send, like the other two-byte methods, so a
        ' following one-byte command from this menu is unaffected.
        Tone_sub()
    End Sub

    Private Sub TOFFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TOFFToolStripMenuItem.Click
        ToneOFF_sub()
    End Sub

    Private Sub DUPToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DUPToolStripMenuItem1.Click
        ' DUPToolStripMenuItem1 sends 17 in byte 6 and DUPToolStripMenuItem2 sends 18.
        Dup_minus_sub()
    End Sub

    Private Sub DUPToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DUPToolStripMenuItem2.Click
        DUP_plus_sub()
    End Sub

    Private Sub DUPOFFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DUPOFFToolStripMenuItem.Click
        SIMPsub()
    End Sub

    Private Sub CompOFFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompOFFToolStripMenuItem.Click
        CompOFF_sub()
    End Sub

    Private Sub CompONNToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompONNToolStripMenuItem.Click
        CompON_sub()
    End Sub

 
End Class
