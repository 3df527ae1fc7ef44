<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.VFOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VFOAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VFOBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ABToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.USBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LSBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WFMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RTTYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StepToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HzToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HzToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.KHzToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KHzToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.KHzToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.KHzToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.KHzToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.KHzToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.KHzToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreAmpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ATTONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ATTOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CTCSSONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DUPToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DUPToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DUPOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompONNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown1.Location = New System.Drawing.Point(12, 44)
        Me.NumericUpDown1.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(63, 37)
        Me.NumericUpDown1.TabIndex = 2
        Me.NumericUpDown1.TabStop = False
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown2.Location = New System.Drawing.Point(83, 44)
        Me.NumericUpDown2.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(63, 37)
        Me.NumericUpDown2.TabIndex = 3
        Me.NumericUpDown2.TabStop = False
        Me.NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown2.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown3.Location = New System.Drawing.Point(154, 44)
        Me.NumericUpDown3.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(63, 37)
        Me.NumericUpDown3.TabIndex = 4
        Me.NumericUpDown3.TabStop = False
        Me.NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown3.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.BackColor = System.Drawing.Color.Yellow
        Me.NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown4.Location = New System.Drawing.Point(228, 44)
        Me.NumericUpDown4.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(63, 37)
        Me.NumericUpDown4.TabIndex = 5
        Me.NumericUpDown4.TabStop = False
        Me.NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown4.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.BackColor = System.Drawing.Color.Yellow
        Me.NumericUpDown5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown5.Location = New System.Drawing.Point(299, 44)
        Me.NumericUpDown5.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(63, 37)
        Me.NumericUpDown5.TabIndex = 6
        Me.NumericUpDown5.TabStop = False
        Me.NumericUpDown5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown5.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'SerialPort1
        '
        Me.SerialPort1.PortName = "COM11"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(12, 210)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(69, 22)
        Me.TextBox3.TabIndex = 20
        Me.TextBox3.Text = "COM7"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(104, 210)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(49, 22)
        Me.TextBox4.TabIndex = 21
        Me.TextBox4.Text = "9600"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(385, 207)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(94, 28)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "FM direct"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.BackColor = System.Drawing.Color.Yellow
        Me.NumericUpDown6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown6.Location = New System.Drawing.Point(370, 44)
        Me.NumericUpDown6.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(63, 37)
        Me.NumericUpDown6.TabIndex = 23
        Me.NumericUpDown6.TabStop = False
        Me.NumericUpDown6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown6.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NumericUpDown7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown7.Location = New System.Drawing.Point(444, 44)
        Me.NumericUpDown7.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(63, 37)
        Me.NumericUpDown7.TabIndex = 24
        Me.NumericUpDown7.TabStop = False
        Me.NumericUpDown7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NumericUpDown8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown8.Location = New System.Drawing.Point(516, 44)
        Me.NumericUpDown8.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(63, 37)
        Me.NumericUpDown8.TabIndex = 25
        Me.NumericUpDown8.TabStop = False
        Me.NumericUpDown8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(11, 181)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(568, 22)
        Me.TextBox1.TabIndex = 27
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Green
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(444, 95)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(136, 38)
        Me.Button2.TabIndex = 33
        Me.Button2.Text = "Freq Enter"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(219, 213)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 17)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "TCVR adr.:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NumericUpDown11
        '
        Me.NumericUpDown11.Hexadecimal = True
        Me.NumericUpDown11.Location = New System.Drawing.Point(307, 209)
        Me.NumericUpDown11.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Size = New System.Drawing.Size(63, 22)
        Me.NumericUpDown11.TabIndex = 41
        Me.NumericUpDown11.Value = New Decimal(New Integer() {88, 0, 0, 0})
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Green
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(11, 95)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(136, 38)
        Me.Button4.TabIndex = 57
        Me.Button4.Text = "Set first"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 160)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(165, 17)
        Me.Label1.TabIndex = 58
        Me.Label1.Text = "Data do seriového portu:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.LimeGreen
        Me.Label2.Location = New System.Drawing.Point(149, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 25)
        Me.Label2.TabIndex = 64
        Me.Label2.Text = "COM?"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(485, 207)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(94, 28)
        Me.Button3.TabIndex = 83
        Me.Button3.Text = "FM rpt"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(11, 240)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(135, 28)
        Me.Button5.TabIndex = 84
        Me.Button5.Text = "WFM"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(154, 240)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(119, 28)
        Me.Button6.TabIndex = 85
        Me.Button6.Text = "AM MW"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Red
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(281, 240)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(94, 28)
        Me.Button7.TabIndex = 86
        Me.Button7.Text = "CB27"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(383, 240)
        Me.Button8.Margin = New System.Windows.Forms.Padding(4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(94, 28)
        Me.Button8.TabIndex = 87
        Me.Button8.Text = "18.1 MHz"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Green
        Me.Button9.ForeColor = System.Drawing.Color.White
        Me.Button9.Location = New System.Drawing.Point(485, 240)
        Me.Button9.Margin = New System.Windows.Forms.Padding(4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(94, 28)
        Me.Button9.TabIndex = 88
        Me.Button9.Text = "COM only"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VFOToolStripMenuItem, Me.ModeToolStripMenuItem, Me.StepToolStripMenuItem, Me.PreAmpToolStripMenuItem, Me.ToneToolStripMenuItem, Me.DupToolStripMenuItem, Me.CompToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(590, 28)
        Me.MenuStrip1.TabIndex = 89
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'VFOToolStripMenuItem
        '
        Me.VFOToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VFOAToolStripMenuItem, Me.VFOBToolStripMenuItem, Me.ABToolStripMenuItem, Me.SplitONToolStripMenuItem, Me.SplitOFFToolStripMenuItem})
        Me.VFOToolStripMenuItem.Name = "VFOToolStripMenuItem"
        Me.VFOToolStripMenuItem.Size = New System.Drawing.Size(48, 24)
        Me.VFOToolStripMenuItem.Text = "VFO"
        '
        'VFOAToolStripMenuItem
        '
        Me.VFOAToolStripMenuItem.Name = "VFOAToolStripMenuItem"
        Me.VFOAToolStripMenuItem.Size = New System.Drawing.Size(137, 24)
        Me.VFOAToolStripMenuItem.Text = "VFO A"
        '
        'VFOBToolStripMenuItem
        '
        Me.VFOBToolStripMenuItem.Name = "VFOBToolStripMenuItem"
        Me.VFOBToolStripMenuItem.Size = New System.Drawing.Size(137, 24)
        Me.VFOBToolStripMenuItem.Text = "VFO B"
        '
        'ABToolStripMenuItem
        '
        Me.ABToolStripMenuItem.Name = "ABToolStripMenuItem"
        Me.ABToolStripMenuItem.Size = New System.Drawing.Size(137, 24)
        Me.ABToolStripMenuItem.Text = "A=B"
        '
        'SplitONToolStripMenuItem
        '
        Me.SplitONToolStripMenuItem.Name = "SplitONToolStripMenuItem"
        Me.SplitONToolStripMenuItem.Size = New System.Drawing.Size(137, 24)
        Me.SplitONToolStripMenuItem.Text = "Split ON"
        '
        'SplitOFFToolStripMenuItem
        '
        Me.SplitOFFToolStripMenuItem.Name = "SplitOFFToolStripMenuItem"
        Me.SplitOFFToolStripMenuItem.Size = New System.Drawing.Size(137, 24)
        Me.SplitOFFToolStripMenuItem.Text = "Split OFF"
        '
        'ModeToolStripMenuItem
        '
        Me.ModeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.USBToolStripMenuItem, Me.LSBToolStripMenuItem, Me.FMToolStripMenuItem, Me.WFMToolStripMenuItem, Me.AMToolStripMenuItem, Me.RTTYToolStripMenuItem})
        Me.ModeToolStripMenuItem.Name = "ModeToolStripMenuItem"
        Me.ModeToolStripMenuItem.Size = New System.Drawing.Size(60, 24)
        Me.ModeToolStripMenuItem.Text = "Mode"
        '
        'USBToolStripMenuItem
        '
        Me.USBToolStripMenuItem.Name = "USBToolStripMenuItem"
        Me.USBToolStripMenuItem.Size = New System.Drawing.Size(112, 24)
        Me.USBToolStripMenuItem.Text = "USB"
        '
        'LSBToolStripMenuItem
        '
        Me.LSBToolStripMenuItem.Name = "LSBToolStripMenuItem"
        Me.LSBToolStripMenuItem.Size = New System.Drawing.Size(112, 24)
        Me.LSBToolStripMenuItem.Text = "LSB"
        '
        'FMToolStripMenuItem
        '
        Me.FMToolStripMenuItem.Name = "FMToolStripMenuItem"
        Me.FMToolStripMenuItem.Size = New System.Drawing.Size(112, 24)
        Me.FMToolStripMenuItem.Text = "FM"
        '
        'WFMToolStripMenuItem
        '
        Me.WFMToolStripMenuItem.Name = "WFMToolStripMenuItem"
        Me.WFMToolStripMenuItem.Size = New System.Drawing.Size(112, 24)
        Me.WFMToolStripMenuItem.Text = "WFM"
        '
        'AMToolStripMenuItem
        '
        Me.AMToolStripMenuItem.Name = "AMToolStripMenuItem"
        Me.AMToolStripMenuItem.Size = New System.Drawing.Size(112, 24)
        Me.AMToolStripMenuItem.Text = "AM"
        '
        'RTTYToolStripMenuItem
        '
        Me.RTTYToolStripMenuItem.Name = "RTTYToolStripMenuItem"
        Me.RTTYToolStripMenuItem.Size = New System.Drawing.Size(112, 24)
        Me.RTTYToolStripMenuItem.Text = "RTTY"
        '
        'StepToolStripMenuItem
        '
        Me.StepToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HzToolStripMenuItem, Me.HzToolStripMenuItem1, Me.KHzToolStripMenuItem, Me.KHzToolStripMenuItem1, Me.KHzToolStripMenuItem2, Me.KHzToolStripMenuItem3, Me.KHzToolStripMenuItem4, Me.KHzToolStripMenuItem5, Me.KHzToolStripMenuItem6})
        Me.StepToolStripMenuItem.Name = "StepToolStripMenuItem"
        Me.StepToolStripMenuItem.Size = New System.Drawing.Size(51, 24)
        Me.StepToolStripMenuItem.Text = "Step"
        '
        'HzToolStripMenuItem
        '
        Me.HzToolStripMenuItem.Name = "HzToolStripMenuItem"
        Me.HzToolStripMenuItem.Size = New System.Drawing.Size(134, 24)
        Me.HzToolStripMenuItem.Text = "10 Hz"
        '
        'HzToolStripMenuItem1
        '
        Me.HzToolStripMenuItem1.Name = "HzToolStripMenuItem1"
        Me.HzToolStripMenuItem1.Size = New System.Drawing.Size(134, 24)
        Me.HzToolStripMenuItem1.Text = "100 Hz"
        '
        'KHzToolStripMenuItem
        '
        Me.KHzToolStripMenuItem.Name = "KHzToolStripMenuItem"
        Me.KHzToolStripMenuItem.Size = New System.Drawing.Size(134, 24)
        Me.KHzToolStripMenuItem.Text = "1 kHz"
        '
        'KHzToolStripMenuItem1
        '
        Me.KHzToolStripMenuItem1.Name = "KHzToolStripMenuItem1"
        Me.KHzToolStripMenuItem1.Size = New System.Drawing.Size(134, 24)
        Me.KHzToolStripMenuItem1.Text = "5 kHz"
        '
        'KHzToolStripMenuItem2
        '
        Me.KHzToolStripMenuItem2.Name = "KHzToolStripMenuItem2"
        Me.KHzToolStripMenuItem2.Size = New System.Drawing.Size(134, 24)
        Me.KHzToolStripMenuItem2.Text = "9 kHz"
        '
        'KHzToolStripMenuItem3
        '
        Me.KHzToolStripMenuItem3.Name = "KHzToolStripMenuItem3"
        Me.KHzToolStripMenuItem3.Size = New System.Drawing.Size(134, 24)
        Me.KHzToolStripMenuItem3.Text = "10 kHz"
        '
        'KHzToolStripMenuItem4
        '
        Me.KHzToolStripMenuItem4.Name = "KHzToolStripMenuItem4"
        Me.KHzToolStripMenuItem4.Size = New System.Drawing.Size(134, 24)
        Me.KHzToolStripMenuItem4.Text = "12.5 kHz"
        '
        'KHzToolStripMenuItem5
        '
        Me.KHzToolStripMenuItem5.Name = "KHzToolStripMenuItem5"
        Me.KHzToolStripMenuItem5.Size = New System.Drawing.Size(134, 24)
        Me.KHzToolStripMenuItem5.Text = "25 kHz"
        '
        'KHzToolStripMenuItem6
        '
        Me.KHzToolStripMenuItem6.Name = "KHzToolStripMenuItem6"
        Me.KHzToolStripMenuItem6.Size = New System.Drawing.Size(134, 24)
        Me.KHzToolStripMenuItem6.Text = "100 kHz"
        '
        'PreAmpToolStripMenuItem
        '
        Me.PreAmpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ONToolStripMenuItem, Me.OFFToolStripMenuItem, Me.ATTONToolStripMenuItem, Me.ATTOFFToolStripMenuItem})
        Me.PreAmpToolStripMenuItem.Name = "PreAmpToolStripMenuItem"
        Me.PreAmpToolStripMenuItem.Size = New System.Drawing.Size(76, 24)
        Me.PreAmpToolStripMenuItem.Text = "Pre amp"
        '
        'ONToolStripMenuItem
        '
        Me.ONToolStripMenuItem.Name = "ONToolStripMenuItem"
        Me.ONToolStripMenuItem.Size = New System.Drawing.Size(132, 24)
        Me.ONToolStripMenuItem.Text = "ON"
        '
        'OFFToolStripMenuItem
        '
        Me.OFFToolStripMenuItem.Name = "OFFToolStripMenuItem"
        Me.OFFToolStripMenuItem.Size = New System.Drawing.Size(132, 24)
        Me.OFFToolStripMenuItem.Text = "OFF"
        '
        'ATTONToolStripMenuItem
        '
        Me.ATTONToolStripMenuItem.Name = "ATTONToolStripMenuItem"
        Me.ATTONToolStripMenuItem.Size = New System.Drawing.Size(132, 24)
        Me.ATTONToolStripMenuItem.Text = "ATT ON"
        '
        'ATTOFFToolStripMenuItem
        '
        Me.ATTOFFToolStripMenuItem.Name = "ATTOFFToolStripMenuItem"
        Me.ATTOFFToolStripMenuItem.Size = New System.Drawing.Size(132, 24)
        Me.ATTOFFToolStripMenuItem.Text = "ATT OFF"
        '
        'ToneToolStripMenuItem
        '
        Me.ToneToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CTCSSONToolStripMenuItem, Me.TOFFToolStripMenuItem})
        Me.ToneToolStripMenuItem.Name = "ToneToolStripMenuItem"
        Me.ToneToolStripMenuItem.Size = New System.Drawing.Size(53, 24)
        Me.ToneToolStripMenuItem.Text = "Tone"
        '
        'CTCSSONToolStripMenuItem
        '
        Me.CTCSSONToolStripMenuItem.Name = "CTCSSONToolStripMenuItem"
        Me.CTCSSONToolStripMenuItem.Size = New System.Drawing.Size(145, 24)
        Me.CTCSSONToolStripMenuItem.Text = "CTCSS ON"
        '
        'TOFFToolStripMenuItem
        '
        Me.TOFFToolStripMenuItem.Name = "TOFFToolStripMenuItem"
        Me.TOFFToolStripMenuItem.Size = New System.Drawing.Size(145, 24)
        Me.TOFFToolStripMenuItem.Text = "T-OFF"
        '
        'DupToolStripMenuItem
        '
        Me.DupToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DUPToolStripMenuItem1, Me.DUPToolStripMenuItem2, Me.DUPOFFToolStripMenuItem})
        Me.DupToolStripMenuItem.Name = "DupToolStripMenuItem"
        Me.DupToolStripMenuItem.Size = New System.Drawing.Size(49, 24)
        Me.DupToolStripMenuItem.Text = "Dup"
        '
        'DUPToolStripMenuItem1
        '
        Me.DUPToolStripMenuItem1.Name = "DUPToolStripMenuItem1"
        Me.DUPToolStripMenuItem1.Size = New System.Drawing.Size(136, 24)
        Me.DUPToolStripMenuItem1.Text = "DUP --"
        '
        'DUPToolStripMenuItem2
        '
        Me.DUPToolStripMenuItem2.Name = "DUPToolStripMenuItem2"
        Me.DUPToolStripMenuItem2.Size = New System.Drawing.Size(136, 24)
        Me.DUPToolStripMenuItem2.Text = "DUP++"
        '
        'DUPOFFToolStripMenuItem
        '
        Me.DUPOFFToolStripMenuItem.Name = "DUPOFFToolStripMenuItem"
        Me.DUPOFFToolStripMenuItem.Size = New System.Drawing.Size(136, 24)
        Me.DUPOFFToolStripMenuItem.Text = "DUP OFF"
        '
        'CompToolStripMenuItem
        '
        Me.CompToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CompOFFToolStripMenuItem, Me.CompONNToolStripMenuItem})
        Me.CompToolStripMenuItem.Name = "CompToolStripMenuItem"
        Me.CompToolStripMenuItem.Size = New System.Drawing.Size(61, 24)
        Me.CompToolStripMenuItem.Text = "Comp"
        '
        'CompOFFToolStripMenuItem
        '
        Me.CompOFFToolStripMenuItem.Name = "CompOFFToolStripMenuItem"
        Me.CompOFFToolStripMenuItem.Size = New System.Drawing.Size(155, 24)
        Me.CompOFFToolStripMenuItem.Text = "Comp OFF"
        '
        'CompONNToolStripMenuItem
        '
        Me.CompONNToolStripMenuItem.Name = "CompONNToolStripMenuItem"
        Me.CompONNToolStripMenuItem.Size = New System.Drawing.Size(155, 24)
        Me.CompONNToolStripMenuItem.Text = "Comp ONN"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 145)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.NumericUpDown11)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.NumericUpDown8)
        Me.Controls.Add(Me.NumericUpDown7)
        Me.Controls.Add(Me.NumericUpDown6)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.NumericUpDown5)
        Me.Controls.Add(Me.NumericUpDown4)
        Me.Controls.Add(Me.NumericUpDown3)
        Me.Controls.Add(Me.NumericUpDown2)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "IC-706 - pelvelin"
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents VFOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StepToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreAmpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VFOAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VFOBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitOFFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents USBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LSBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WFMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RTTYToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HzToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HzToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KHzToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KHzToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KHzToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KHzToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KHzToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KHzToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KHzToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OFFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ATTONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ATTOFFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CTCSSONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TOFFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DUPToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DUPToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DUPOFFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompOFFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompONNToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
