' Shows a browsable catalogue of Arduino sketch examples: a list on the left names each sample,
' and a rich text box on the right shows the C++ source of the selected one. ListBox1_ITEMS binds
' the names to the list. Each change of selection runs KOMUT_ÇALIŞTIR, which matches the selected
' text against a fixed set of names, calls the method that writes that sketch into RichTextBox1,
' then calls RENKLE and gives focus back to the list. The selection handler then copies the shown
' text to the clipboard. The list entries, the dispatch strings and the builder methods are linked
' only by exact string equality, so a name has to be spelled identically in all three places.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ARDUINO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent has to run first because every control field is Nothing until it creates
    ''' them. The list is not filled here, so its items appear only once ListBox1_ITEMS is called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Form release its window handle and child controls even if
        ' disposing the component container throws.
        Try
            ' disposing is False on the finalizer path, where other managed objects may already be
            ' finalized, so the container is touched only on an explicit Dispose. The Nothing test
            ' covers a failure inside InitializeComponent before the container was assigned.
            If disposing AndAlso components IsNot Nothing Then
                ' Releases the non-control components registered in the container, such as
                ' ContextMenuStrip1, which was constructed with Me.components.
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
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(673, 450)
        Me.RichTextBox1.TabIndex = 1
        Me.RichTextBox1.Text = ""
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'ListBox1
        '
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(0, 0)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(338, 450)
        Me.ListBox1.TabIndex = 2
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.RichTextBox1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1015, 450)
        Me.SplitContainer1.SplitterDistance = 338
        Me.SplitContainer1.TabIndex = 4
        '
        'ARDUINO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1015, 450)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "ARDUINO"
        Me.Text = "Form1"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' Target of every sketch builder. Each builder replaces the whole Text, so nothing from the
    ''' previous sample survives, and the selection handler copies whatever it holds to the
    ''' clipboard.
    ''' </summary>
    Friend WithEvents RichTextBox1 As RichTextBox
    ''' <summary>
    ''' Built with the components container, so it is released through that container in Dispose
    ''' rather than as a child control.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    ''' <summary>
    ''' Bound to an array through DataSource, so its Items collection cannot be changed directly.
    ''' New entries have to go into DIZI in ListBox1_ITEMS instead.
    ''' </summary>
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    ''' <summary>
    ''' The left panel holds the list and the right panel holds the text. A SplitterDistance of 338
    ''' keeps the list 338 pixels wide out of the 1015-pixel client width, leaving 677 pixels minus
    ''' the splitter for the sketch.
    ''' </summary>
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer


#Region "COMBOBOX"
    ''' <summary>
    ''' Builds the sample names in display order and binds them to the list. The ARDUINO-prefixed
    ''' entries come first, followed by groups prefixed Analog, Basic, Cominication, Digital,
    ''' Control and Strings. Each string must match a test in KOMUT_ÇALIŞTIR character for
    ''' character, including the dotted capital letters, or selecting it leaves the text box
    ''' unchanged.
    ''' </summary>
    Sub ListBox1_ITEMS()

        Dim DIZI = New ArrayList
        DIZI.Add("ARDUINO01_748_STEP_24_TUR")
        DIZI.Add("ARDUINO02_STEP_MOTOR_DIR_PULS_ARDUINO")
        DIZI.Add("ARDUINO03_STEP_MOTOR_DIR_PULS_ARDUINO")
        DIZI.Add("ARDUINO04_3_MOTORLU_SİSTEM")
        DIZI.Add("ARDUINO05_HIZLANARAK_DÖNDÜR")
        DIZI.Add("ARDUINO06_İLERİ_GERİ_S1600_V100")
        DIZI.Add("ARDUINO07_TESTERE_BİLEME_KODU_İKİ_MOTORLU")
        DIZI.Add("ARDUINO08_DİŞLİ_15")
        DIZI.Add("ARDUINO09_LiquidCrystal_V1")
        DIZI.Add("ARDUINO10_LiquidCrystal_V2")
        DIZI.Add("ARDUINO11_LiquidCrystal_I2C_KULLANIMI")

        ' From here the names carry a group prefix. The spelling Cominication is part of the key
        ' and must stay identical in the dispatch tests.
        DIZI.Add("Analog_Analog_input_analog_output_serial_output")
        DIZI.Add("Analog_Analog_Input")
        DIZI.Add("Analog_Calibration")
        DIZI.Add("Analog_Fading")
        DIZI.Add("Analog_Mega_analogWrite_test")
        DIZI.Add("Analog_Smoothing")
        DIZI.Add("Basic_AnalogReadSerial")
        DIZI.Add("Basic_BareMinimum")
        DIZI.Add("Basic_Blink")
        DIZI.Add("Basic_DigitalReadSerial")
        DIZI.Add("Basic_Fade")
        DIZI.Add("Basic_ReadAnalogVoltage")
        DIZI.Add("Cominication_ASCII_table")
        DIZI.Add("Cominication_Dimmer")
        DIZI.Add("Cominication_Graph")
        DIZI.Add("Cominication_MIDI_note_player")
        DIZI.Add("Cominication_Multiple_Serial_test")
        DIZI.Add("Digital_Blink_without_Delay")
        DIZI.Add("Digital_Button")
        DIZI.Add("Digital_Debounce")
        DIZI.Add("Digital_Input_Pull_up_Serial")
        DIZI.Add("Digital_Keyboard")
        DIZI.Add("Digital_Melody")
        DIZI.Add("Digital_Multiple_tone_player")
        DIZI.Add("Digital_Pitch_follower")
        DIZI.Add("Digital_State_change_detection")
        DIZI.Add("Control_Arrays")
        DIZI.Add("Control_Conditionals_If_statement")
        DIZI.Add("Control_Conditionals_while_statement")
        DIZI.Add("Control_For_Loop_Iteration")
        DIZI.Add("Control_Switch_statement_with_serial_input")
        DIZI.Add("Control_Switch_statement")
        DIZI.Add("Strings_Adding_Strings_together")
        DIZI.Add("Strings_Appending_to_Strings")
        DIZI.Add("Strings_Character_analysis_operators")
        DIZI.Add("Strings_Comparing_Strings")
        DIZI.Add("Strings_String_Case_changes")
        DIZI.Add("Strings_String_charAt")
        DIZI.Add("Strings_String_constructors")
        DIZI.Add("Strings_String_indexOf")
        DIZI.Add("Strings_String_length_and_trim")
        DIZI.Add("Strings_String_length")
        DIZI.Add("Strings_String_replace")
        DIZI.Add("Strings_String_startWith_and_endsWith")
        DIZI.Add("Strings_String_substring")
        DIZI.Add("Strings_String_to_Integer_conversion")


        ' ToArray copies the entries into an Object array. The list shows each string unchanged,
        ' so ListBox1.Text later returns exactly the string that the dispatch compares.
        ListBox1.DataSource = DIZI.ToArray

        ' The guard avoids setting an index on an empty list, which would throw. When items are
        ' present, the first sample becomes the selection, so the text box is not left blank.
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Runs on every selection change, including the one caused by binding the list. The copy
    ''' happens after KOMUT_ÇALIŞTIR so that the clipboard receives the sketch just built, not the
    ''' previous one.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        KOMUT_ÇALIŞTIR()
        Clipboard.SetText(RichTextBox1.Text)
    End Sub
    ''' <summary>
    ''' Dispatches on the displayed name. The tests are independent Ifs rather than an ElseIf chain,
    ''' so every comparison runs, but because the names are distinct, at most one builder is called.
    ''' An unknown name calls none and leaves the previous sketch in place, while RENKLE and the
    ''' focus change still run.
    ''' </summary>
    Sub KOMUT_ÇALIŞTIR()
        If ListBox1.Text = "ARDUINO01_748_STEP_24_TUR" Then ARDUINO01_748_STEP_24_TUR()
        If ListBox1.Text = "ARDUINO02_STEP_MOTOR_DIR_PULS_ARDUINO" Then ARDUINO02_STEP_MOTOR_DIR_PULS_ARDUINO()
        If ListBox1.Text = "ARDUINO03_STEP_MOTOR_DIR_PULS_ARDUINO" Then ARDUINO03_STEP_MOTOR_DIR_PULS_ARDUINO()
        If ListBox1.Text = "ARDUINO04_3_MOTORLU_SİSTEM" Then ARDUINO04_3_MOTORLU_SİSTEM()
        If ListBox1.Text = "ARDUINO05_HIZLANARAK_DÖNDÜR" Then ARDUINO05_HIZLANARAK_DÖNDÜR()
        If ListBox1.Text = "ARDUINO06_İLERİ_GERİ_S1600_V100" Then ARDUINO06_İLERİ_GERİ_S1600_V100()
        If ListBox1.Text = "ARDUINO07_TESTERE_BİLEME_KODU_İKİ_MOTORLU" Then ARDUINO07_TESTERE_BİLEME_KODU_İKİ_MOTORLU()
        If ListBox1.Text = "ARDUINO08_DİŞLİ_15" Then ARDUINO08_DİŞLİ_15()
        If ListBox1.Text = "ARDUINO09_LiquidCrystal_V1" Then ARDUINO09_LiquidCrystal_V1()
        If ListBox1.Text = "ARDUINO10_LiquidCrystal_V2" Then ARDUINO10_LiquidCrystal_V2()
        If ListBox1.Text = "ARDUINO11_LiquidCrystal_I2C_KULLANIMI" Then ARDUINO11_LiquidCrystal_I2C_KULLANIMI()


        If ListBox1.Text = "Analog_Analog_input_analog_output_serial_output" Then Analog_Analog_input_analog_output_serial_output()
        If ListBox1.Text = "Analog_Analog_Input" Then Analog_Analog_Input()
        If ListBox1.Text = "Analog_Calibration" Then Analog_Calibration()
        If ListBox1.Text = "Analog_Fading" Then Analog_Fading()
        If ListBox1.Text = "Analog_Mega_analogWrite_test" Then Analog_Mega_analogWrite_test()
        If ListBox1.Text = "Analog_Smoothing" Then Analog_Smoothing()
        If ListBox1.Text = "Basic_AnalogReadSerial" Then Basic_AnalogReadSerial()
        If ListBox1.Text = "Basic_BareMinimum" Then Basic_BareMinimum()
        If ListBox1.Text = "Basic_Blink" Then Basic_Blink()
        If ListBox1.Text = "Basic_DigitalReadSerial" Then Basic_DigitalReadSerial()
        If ListBox1.Text = "Basic_Fade" Then Basic_Fade()
        If ListBox1.Text = "Basic_ReadAnalogVoltage" Then Basic_ReadAnalogVoltage()
        If ListBox1.Text = "Cominication_ASCII_table" Then Cominication_ASCII_table()
        If ListBox1.Text = "Cominication_Dimmer" Then Cominication_Dimmer()
        If ListBox1.Text = "Cominication_Graph" Then Cominication_Graph()
        If ListBox1.Text = "Cominication_MIDI_note_player" Then Cominication_MIDI_note_player()
        If ListBox1.Text = "Cominication_Multiple_Serial_test" Then Cominication_Multiple_Serial_test()
        If ListBox1.Text = "Digital_Blink_without_Delay" Then Digital_Blink_without_Delay()
        If ListBox1.Text = "Digital_Button" Then Digital_Button()
        If ListBox1.Text = "Digital_Debounce" Then Digital_Debounce()
        If ListBox1.Text = "Digital_Input_Pull_up_Serial" Then Digital_Input_Pull_up_Serial()
        If ListBox1.Text = "Digital_Keyboard" Then Digital_Keyboard()
        If ListBox1.Text = "Digital_Melody" Then Digital_Melody()
        If ListBox1.Text = "Digital_Multiple_tone_player" Then Digital_Multiple_tone_player()
        If ListBox1.Text = "Digital_Pitch_follower" Then Digital_Pitch_follower()
        If ListBox1.Text = "Digital_State_change_detection" Then Digital_State_change_detection()
        If ListBox1.Text = "Control_Arrays" Then Control_Arrays()
        If ListBox1.Text = "Control_Conditionals_If_statement" Then Control_Conditionals_If_statement()
        If ListBox1.Text = "Control_Conditionals_while_statement" Then Control_Conditionals_while_statement()
        If ListBox1.Text = "Control_For_Loop_Iteration" Then Control_For_Loop_Iteration()
        If ListBox1.Text = "Control_Switch_statement_with_serial_input" Then Control_Switch_statement_with_serial_input()
        If ListBox1.Text = "Control_Switch_statement" Then Control_Switch_statement()
        If ListBox1.Text = "Strings_Adding_Strings_together" Then Strings_Adding_Strings_together()
        If ListBox1.Text = "Strings_Appending_to_Strings" Then Strings_Appending_to_Strings()
        If ListBox1.Text = "Strings_Character_analysis_operators" Then Strings_Character_analysis_operators()
        If ListBox1.Text = "Strings_Comparing_Strings" Then Strings_Comparing_Strings()
        If ListBox1.Text = "Strings_String_Case_changes" Then Strings_String_Case_changes()
        If ListBox1.Text = "Strings_String_charAt" Then Strings_String_charAt()
        If ListBox1.Text = "Strings_String_constructors" Then Strings_String_constructors()
        If ListBox1.Text = "Strings_String_indexOf" Then Strings_String_indexOf()
        If ListBox1.Text = "Strings_String_length_and_trim" Then Strings_String_length_and_trim()
        If ListBox1.Text = "Strings_String_length" Then Strings_String_length()
        If ListBox1.Text = "Strings_String_replace" Then Strings_String_replace()
        If ListBox1.Text = "Strings_String_startWith_and_endsWith" Then Strings_String_startWith_and_endsWith()
        If ListBox1.Text = "Strings_String_substring" Then Strings_String_substring()
        If ListBox1.Text = "Strings_String_to_Integer_conversion" Then Strings_String_to_Integer_conversion()
        ' Runs after the builder has replaced the text, so it sees the newly selected sketch.
        RENKLE()
        ' Returns focus to the list, so the arrow keys keep moving through the samples after the
        ' text box has been updated.
        ListBox1.Select()
    End Sub
#End Region

    ''' <summary>
    ''' Writes a sketch for a 16x2 LCD driven through an I2C library. Like the other builders, it
    ''' fills a fresh StringBuilder and assigns the result in one step, so the text box never shows
    ''' a partly built sketch.
    ''' </summary>
    Sub ARDUINO11_LiquidCrystal_I2C_KULLANIMI()

        Dim kodStrBuilder As New System.Text.StringBuilder()

        kodStrBuilder.AppendLine("// https://www.lcd-tutorials.example/akademi/arduino-modul/arduinoya-16x2-lcd-ekran-i2c-modulu-ile-nasil-baglanir-773/")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine("// BAĞLANTI ŞEMASI")
        kodStrBuilder.AppendLine("// https://www.files.example/depo11/STEP01_A1_D1.py/ARDUINO/I2C/ARDUINO-I2C.pdf")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine("// Kütüphaneyi ekleme Şifre: <PASSWORD>")
        kodStrBuilder.AppendLine("// https://www.files.example/depo11/STEP01_A1_D1.py/ARDUINO/I2C/LiquidCrystal_I2C.zip")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine("#include <LiquidCrystal_I2C.h> // Kütüphanemizi ekliyoruz")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine("// Varsayılan LCD I2C adresi olan 0x27'yi seçiyoruz")
        kodStrBuilder.AppendLine("// LCD ekranımızın 16 karakter 2 satır olduğunu belirtiyoruz")
        ' The emitted constructor takes the bus address, the column count and the row count. These
        ' three arguments are what a user edits for a different display module.
        kodStrBuilder.AppendLine("LiquidCrystal_I2C lcd(0x27, 16, 2);")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine("void setup() {")
        kodStrBuilder.AppendLine("lcd.begin(); // Kütüphaneyi başlatıyoruz")
        kodStrBuilder.AppendLine("}")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine("void loop() {")
        kodStrBuilder.AppendLine("lcd.clear(); // Ekranı temizleyelim")
        kodStrBuilder.AppendLine("delay(1000); // Ekranın temizlenmesi için biraz bekleyelim")
        kodStrBuilder.AppendLine("lcd.setCursor(0, 0); // İmleç 0. sütun ve 0. satıra getiriliyor")
        ' Doubled quotes inside a Visual Basic string literal emit one quote character, so the
        ' sketch receives an ordinary C++ string literal.
        kodStrBuilder.AppendLine("lcd.print(""Arduino'yu""); // İlk satıra yazımızı yazalım")
        kodStrBuilder.AppendLine("delay(1000);")
        kodStrBuilder.AppendLine("lcd.setCursor(0, 1); // İmleç 0. sütun ve 1. satıra getiriliyor")
        kodStrBuilder.AppendLine("lcd.print(""Cok Seviyorum!""); // İkinci satıra yazımızı yazalım")
        kodStrBuilder.AppendLine("delay(1000);")
        kodStrBuilder.AppendLine("")
        ' Each of the 5 passes waits 500 ms twice, so the blinking adds 5 s. Together with the
        ' three 1000 ms waits above, one run of the emitted loop lasts about 8 s.
        kodStrBuilder.AppendLine("for (int x = 1; x <= 5; x++) {")
        kodStrBuilder.AppendLine("lcd.noBacklight(); // Arkaplan ışığını söndürüyoruz")
        kodStrBuilder.AppendLine("delay(500);")
        kodStrBuilder.AppendLine("lcd.backlight(); // Arkaplan ışığını yakıyoruz")
        kodStrBuilder.AppendLine("delay(500);")
        kodStrBuilder.AppendLine("}")
        kodStrBuilder.AppendLine("}")
        kodStrBuilder.AppendLine("")

        ' Assigning Text replaces the entire content of RichTextBox1 at once rather than appending
        ' to it.
        RichTextBox1.Text = kodStrBuilder.ToString()

    End Sub
    ''' <summary>
    ''' Writes the array example, where the pin numbers are stored out of order in ledPins and
    ''' visited first forward, then backward.
    ''' </summary>
    Sub Control_Arrays()

        Dim kodStrBuilder As New System.Text.StringBuilder()

        kodStrBuilder.AppendLine("/*")
        kodStrBuilder.AppendLine(" Arrays")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine(" Demonstrates the use of an array to hold pin numbers in order to iterate over")
        kodStrBuilder.AppendLine(" the pins in a sequence. Lights multiple LEDs in sequence, then in reverse.")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine(" Unlike the For Loop tutorial, where the pins have to be contiguous, here the")
        kodStrBuilder.AppendLine(" pins can be in any random order.")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine(" The circuit:")
        kodStrBuilder.AppendLine(" - LEDs from pins 2 through 7 to ground")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine(" created 2006")
        kodStrBuilder.AppendLine(" by David A. Mellis")
        kodStrBuilder.AppendLine(" modified 30 Aug 2011")
        kodStrBuilder.AppendLine(" by Tom Igoe")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine(" This example code is in the public domain.")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine(" https://www.arduino.cc/en/Tutorial/BuiltInExamples/Arrays")
        kodStrBuilder.AppendLine("*/")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine("int timer = 100; // The higher the number, the slower the timing.")
        kodStrBuilder.AppendLine("int ledPins[] = {")
        kodStrBuilder.AppendLine(" 2, 7, 4, 6, 5, 3")
        kodStrBuilder.AppendLine("}; // an array of pin numbers to which LEDs are attached")
        ' pinCount is a literal that has to equal the six entries above. The emitted loops index
        ' ledPins from 0 to pinCount - 1, so after changing the array this count must be changed
        ' with it.
        kodStrBuilder.AppendLine("int pinCount = 6; // the number of pins (i.e. the length of the array)")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine("void setup() {")
        kodStrBuilder.AppendLine(" // the array elements are numbered from 0 to (pinCount - 1).")
        kodStrBuilder.AppendLine(" // use a for loop to initialize each pin as an output:")
        kodStrBuilder.AppendLine(" for (int thisPin = 0; thisPin < pinCount; thisPin++) {")
        kodStrBuilder.AppendLine(" pinMode(ledPins[thisPin], OUTPUT);")
        kodStrBuilder.AppendLine(" }")
        kodStrBuilder.AppendLine("}")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine("void loop() {")
        kodStrBuilder.AppendLine(" // loop from the lowest pin to the highest:")
        ' With timer at 100 ms and six pins, the forward pass takes 600 ms and the backward pass
        ' another 600 ms, so one run of loop lasts about 1.2 s.
        kodStrBuilder.AppendLine(" for (int thisPin = 0; thisPin < pinCount; thisPin++) {")
        kodStrBuilder.AppendLine(" // turn the pin on:")
        kodStrBuilder.AppendLine(" digitalWrite(ledPins[thisPin], HIGH);")
        kodStrBuilder.AppendLine(" delay(timer);")
        kodStrBuilder.AppendLine(" // turn the pin off:")
        kodStrBuilder.AppendLine(" digitalWrite(ledPins[thisPin], LOW);")
        kodStrBuilder.AppendLine(" }")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine(" // loop from the highest pin to the lowest:")
        ' Starting at pinCount - 1 repeats the last array entry at the turn. Pin 3 is lit twice in
        ' a row here, and pin 2 is lit twice when the next loop begins.
        kodStrBuilder.AppendLine(" for (int thisPin = pinCount - 1; thisPin >= 0; thisPin--) {")
        kodStrBuilder.AppendLine(" // turn the pin on:")
        kodStrBuilder.AppendLine(" digitalWrite(ledPins[thisPin], HIGH);")
        kodStrBuilder.AppendLine(" delay(timer);")
        kodStrBuilder.AppendLine(" // turn the pin off:")
        kodStrBuilder.AppendLine(" digitalWrite(ledPins[thisPin], LOW);")
        kodStrBuilder.AppendLine(" }")
        kodStrBuilder.AppendLine("}")

        RichTextBox1.Text = kodStrBuilder.ToString()

    End Sub
    ''' <summary>
    ''' Writes the threshold example, where an analog reading switches an LED and is echoed over
    ''' serial at 9600 baud.
    ''' </summary>
    Sub Control_Conditionals_If_statement()

        Dim kodStrBuilder As New System.Text.StringBuilder()

        kodStrBuilder.AppendLine("/*")
        kodStrBuilder.AppendLine(" Conditionals - If statement")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine(" This example demonstrates the use of if() statements.")
        kodStrBuilder.AppendLine(" It reads the state of a potentiometer (an analog input) and turns on an LED")
        kodStrBuilder.AppendLine(" only if the potentiometer goes above a certain threshold level. It prints the")
        kodStrBuilder.AppendLine(" analog value regardless of the level.")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine(" The circuit:")
        kodStrBuilder.AppendLine(" - potentiometer")
        kodStrBuilder.AppendLine(" Center pin of the potentiometer goes to analog pin 0.")
        kodStrBuilder.AppendLine(" Side pins of the potentiometer go to +5V and ground.")
        kodStrBuilder.AppendLine(" - LED connected from digital pin 13 to ground through 220 ohm resistor")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine(" - Note: On most Arduino boards, there is already an LED on the board connected")
        kodStrBuilder.AppendLine(" to pin 13, so you don't need any extra components for this example.")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine(" created 17 Jan 2009")
        kodStrBuilder.AppendLine(" modified 9 Apr 2012")
        kodStrBuilder.AppendLine(" by Tom Igoe")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine(" This example code is in the public domain.")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine(" https://www.arduino.cc/en/Tutorial/BuiltInExamples/ifStatementConditional")
        kodStrBuilder.AppendLine("*/")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine("// These constants won't change:")
        kodStrBuilder.AppendLine("const int analogPin = A0; // pin that the sensor is attached to")
        kodStrBuilder.AppendLine("const int ledPin = 13; // pin that the LED is attached to")
        kodStrBuilder.AppendLine("const int threshold = 400; // an arbitrary threshold level that's in the range of the analog input")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine("void setup() {")
        kodStrBuilder.AppendLine(" // initialize the LED pin as an output:")
        kodStrBuilder.AppendLine(" pinMode(ledPin, OUTPUT);")
        kodStrBuilder.AppendLine(" // initialize serial communications:")
        kodStrBuilder.AppendLine(" Serial.begin(9600);")
        kodStrBuilder.AppendLine("}")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine("void loop() {")
        kodStrBuilder.AppendLine(" // read the value of the potentiometer:")
        kodStrBuilder.AppendLine(" int analogValue = analogRead(analogPin);")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine(" // if the analog value is high enough, turn on the LED:")
        ' The comparison is strictly greater than. With threshold 400, a reading of 401 lights the
        ' LED while exactly 400 turns it off, so on a 0 to 1023 analog range the readings 401
        ' through 1023 light it.
        kodStrBuilder.AppendLine(" if (analogValue > threshold) {")
        kodStrBuilder.AppendLine(" digitalWrite(ledPin, HIGH);")
        kodStrBuilder.AppendLine(" } else {")
        kodStrBuilder.AppendLine(" digitalWrite(ledPin, LOW);")
        kodStrBuilder.AppendLine(" }")
        kodStrBuilder.AppendLine("")
        kodStrBuilder.AppendLine(" // print the analog value:")
        kodStrBuilder.AppendLine(" Serial.println(analogValue);")
        ' The 1 ms pause caps the emitted loop at roughly a thousand readings per second, before
        ' the time spent printing each value is counted.
        kodStrBuilder.AppendLine(" delay(1); // delay in between reads for stability")
        kodStrBuilder.AppendLine("}")

        ' Like the other builders, it replaces the text box content in one assignment after the
        ' sketch has been fully assembled.
        RichTextBox1.Text = kodStrBuilder.ToString()

    End Sub
End Class
