' Holds a form's code that builds Arduino sketches as text and shows them in RichTextBox1, plus a
' right-click menu for working with that text. Each ARDUINOnn routine assembles a complete sketch
' line by line in a StringBuilder and replaces the box's whole content with it. The box is the
' single place the other routines read and write: RENKLE colours its text, RENKSİZ strips the
' colour, the two copy routines send it to the clipboard, and KAYDET_TXT_UTF8 saves it. Saving
' also uses the selected ListBox1 entry, which DOSYAADIDUZELT_TÜRKÇE turns into the suggested file
' name.
Option Explicit On

Partial Public Class ARDUINO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Produces a sketch that drives one stepper with pulses on PUL and direction on DIR, and sets
    ''' EN high once in setup. The pulse half-period BEKLE drops by one microsecond on each pass of
    ''' loop until it is held at 20. Worked numbers: the first pass uses 99, so 1600 pulses of 198
    ''' µs take about 0.32 s. From the 80th pass on, each 1600-pulse run takes 1600 × 40 µs = 64 ms.
    ''' </summary>
    Sub ARDUINO05_HIZLANARAK_DÖNDÜR()
        Dim KUT1 As New System.Text.StringBuilder()
        KUT1.AppendLine("// ARDUINO05_HIZLANARAK_DÖNDÜR")
        KUT1.AppendLine("int DIR=7;")
        KUT1.AppendLine("int PUL=4;")
        KUT1.AppendLine("int EN=9;")
        KUT1.AppendLine("int BEKLE=100;")
        KUT1.AppendLine("")
        KUT1.AppendLine("void setup() {")
        KUT1.AppendLine("pinMode (PUL, OUTPUT);")
        KUT1.AppendLine("pinMode (DIR, OUTPUT);")
        KUT1.AppendLine("pinMode (EN, OUTPUT);")
        KUT1.AppendLine("digitalWrite(EN,HIGH);")
        KUT1.AppendLine("Serial.begin(9600);")
        KUT1.AppendLine("delay(1000);")
        KUT1.AppendLine("}")
        KUT1.AppendLine("")
        KUT1.AppendLine("void loop() {")
        KUT1.AppendLine("//")
        KUT1.AppendLine("BEKLE-=1;")
        ' The floor at 20 stops the decrement, so the delay settles at 20 and never goes lower
        ' however long loop runs.
        KUT1.AppendLine("if (BEKLE<20) BEKLE=20;")
        KUT1.AppendLine("digitalWrite(DIR,LOW);")
        KUT1.AppendLine("for (int i=0; i<1600; i++) //Forward 1600 steps")
        KUT1.AppendLine("{")
        KUT1.AppendLine("digitalWrite(PUL,HIGH);")
        KUT1.AppendLine("delayMicroseconds(BEKLE);")
        KUT1.AppendLine("digitalWrite(PUL,LOW);")
        KUT1.AppendLine("delayMicroseconds(BEKLE);")
        KUT1.AppendLine("}")
        KUT1.AppendLine("}")
        KUT1.AppendLine("")

        ' Assigning Text replaces the whole box content and drops any colouring that RENKLE
        ' applied earlier.
        RichTextBox1.Text = KUT1.ToString
    End Sub
    ''' <summary>
    ''' Uses the same pins as the previous sketch but a fixed half-period HIZ of 100 µs. Each loop
    ''' pass runs 1600 pulses one way, pauses 100 ms, flips DIR and runs 1600 pulses back. Each run
    ''' takes 1600 × 200 µs = 320 ms, and there is no pause after the backward run, so it goes
    ''' straight into the next forward run.
    ''' </summary>
    Sub ARDUINO06_İLERİ_GERİ_S1600_V100()
        Dim KUT1 As New System.Text.StringBuilder()
        KUT1.AppendLine("// ARDUINO06_İLERİ_GERİ_S1600_V100")
        KUT1.AppendLine("int DIR=7;")
        KUT1.AppendLine("int PUL=4;")
        KUT1.AppendLine("int EN=9;")
        KUT1.AppendLine("int HIZ=100;")
        KUT1.AppendLine("")
        KUT1.AppendLine("void setup() {")
        KUT1.AppendLine("pinMode (PUL, OUTPUT);")
        KUT1.AppendLine("pinMode (DIR, OUTPUT);")
        KUT1.AppendLine("pinMode (EN, OUTPUT);")
        KUT1.AppendLine("digitalWrite(EN,HIGH);")
        KUT1.AppendLine("Serial.begin(9600);")
        KUT1.AppendLine("delay(1000);")
        KUT1.AppendLine("}")
        KUT1.AppendLine("")
        KUT1.AppendLine("void loop() {")
        KUT1.AppendLine("")
        KUT1.AppendLine("digitalWrite(DIR,LOW);")
        KUT1.AppendLine("for (int i=0; i<1600; i++) //Forward 1600 steps")
        KUT1.AppendLine("{")
        KUT1.AppendLine("digitalWrite(PUL,HIGH);")
        KUT1.AppendLine("delayMicroseconds(HIZ);")
        KUT1.AppendLine("digitalWrite(PUL,LOW);")
        KUT1.AppendLine("delayMicroseconds(HIZ);")
        KUT1.AppendLine("}")
        KUT1.AppendLine("delay(100);")
        KUT1.AppendLine("digitalWrite(DIR,HIGH);")
        KUT1.AppendLine("")
        KUT1.AppendLine("for (int i=0; i<1600; i++) //Backward 1600 steps")
        KUT1.AppendLine("{")
        KUT1.AppendLine("digitalWrite(PUL,HIGH);")
        KUT1.AppendLine("delayMicroseconds(HIZ);")
        KUT1.AppendLine("digitalWrite(PUL,LOW);")
        KUT1.AppendLine("delayMicroseconds(HIZ);")
        KUT1.AppendLine("}")
        KUT1.AppendLine("}")
        KUT1.AppendLine("")

        RichTextBox1.Text = KUT1.ToString
    End Sub
    ''' <summary>
    ''' Two steppers share one loop and take turns through the MOTOR variable. A pass with MOTOR 1
    ''' moves the first motor 5 × 1600 = 8000 pulses forward and the same back, about 1.6 s each way
    ''' at 200 µs per pulse, then hands over to MOTOR 2. The second motor only moves forward 1600
    ''' pulses and pauses 100 ms, because its backward run sits inside a block comment of the
    ''' sketch; it then hands back to MOTOR 1.
    ''' </summary>
    Sub ARDUINO07_TESTERE_BİLEME_KODU_İKİ_MOTORLU()
        Dim KUT1 As New System.Text.StringBuilder()
        KUT1.AppendLine("// ARDUINO08_TESTERE_BİLEME_KODU")
        KUT1.AppendLine("//TESTERE BİLEME KODU")
        KUT1.AppendLine("int PUL1=7; //Pin para la señal de pulso")
        KUT1.AppendLine("int DIR1=6; //define Direction pin")
        KUT1.AppendLine("int PUL2=5; //define Enable Pin")
        KUT1.AppendLine("int DIR2=4; //define Direction pin")
        KUT1.AppendLine("int HIZ=100;")
        KUT1.AppendLine("int MOTOR=1;")
        KUT1.AppendLine("")
        KUT1.AppendLine("void setup() {")
        KUT1.AppendLine("pinMode (PUL1, OUTPUT);")
        KUT1.AppendLine("pinMode (DIR1, OUTPUT);")
        KUT1.AppendLine("pinMode (PUL2, OUTPUT);")
        KUT1.AppendLine("pinMode (DIR2, OUTPUT);")
        KUT1.AppendLine("Serial.begin(9600);")
        KUT1.AppendLine("delay(1000);")
        KUT1.AppendLine("}")
        KUT1.AppendLine("")
        KUT1.AppendLine("void loop() {")
        KUT1.AppendLine("if (MOTOR==1){")
        KUT1.AppendLine("digitalWrite(DIR1,LOW);")
        KUT1.AppendLine("for (int i=0; i<5*1600; i++) //Forward 1600 steps")
        KUT1.AppendLine("{")
        KUT1.AppendLine("digitalWrite(PUL1,HIGH);")
        KUT1.AppendLine("delayMicroseconds(HIZ);")
        KUT1.AppendLine("digitalWrite(PUL1,LOW);")
        KUT1.AppendLine("delayMicroseconds(HIZ);")
        KUT1.AppendLine("}")
        KUT1.AppendLine("delay(100);")
        KUT1.AppendLine("digitalWrite(DIR1,HIGH);")
        KUT1.AppendLine("")
        KUT1.AppendLine("for (int i=0; i<5*1600; i++) //Backward 1600 steps")
        KUT1.AppendLine("{")
        KUT1.AppendLine("digitalWrite(PUL1,HIGH);")
        KUT1.AppendLine("delayMicroseconds(HIZ);")
        KUT1.AppendLine("digitalWrite(PUL1,LOW);")
        KUT1.AppendLine("delayMicroseconds(HIZ);")
        KUT1.AppendLine("}")
        KUT1.AppendLine("MOTOR=2;")
        KUT1.AppendLine("};//MOTOR1")
        KUT1.AppendLine("if (MOTOR==2){")
        KUT1.AppendLine("digitalWrite(DIR2,LOW);")
        KUT1.AppendLine("for (int i=0; i<1600; i++) //Forward 1600 steps")
        KUT1.AppendLine("{")
        KUT1.AppendLine("digitalWrite(PUL2,HIGH);")
        KUT1.AppendLine("delayMicroseconds(HIZ);")
        KUT1.AppendLine("digitalWrite(PUL2,LOW);")
        KUT1.AppendLine("delayMicroseconds(HIZ);")
        KUT1.AppendLine("}")
        KUT1.AppendLine("delay(100);")
        KUT1.AppendLine("/*")
        KUT1.AppendLine("digitalWrite(DIR2,HIGH);")
        KUT1.AppendLine("")
        KUT1.AppendLine("for (int i=0; i<1600; i++) //Backward 1600 steps")
        KUT1.AppendLine("{")
        KUT1.AppendLine("digitalWrite(PUL2,HIGH);")
        KUT1.AppendLine("delayMicroseconds(HIZ);")
        KUT1.AppendLine("digitalWrite(PUL2,LOW);")
        KUT1.AppendLine("delayMicroseconds(HIZ);")
        KUT1.AppendLine("}")
        KUT1.AppendLine("*/")
        KUT1.AppendLine("MOTOR=1;")
        KUT1.AppendLine("};//MOTOR2")
        KUT1.AppendLine("}")
        KUT1.AppendLine("")
        RichTextBox1.Text = KUT1.ToString
    End Sub
    ''' <summary>
    ''' Runs in one direction only, pausing 200 ms between runs and printing Z on the serial port
    ''' before each run. The pulse bound 1600.0 × 25 / Z is computed in floating point: with Z at 15
    ''' the bound is about 2666.67, so i takes the values 0 to 2666 and 2667 pulses are sent, each 2
    ''' × 99 = 198 µs long.
    ''' </summary>
    Sub ARDUINO08_DİŞLİ_15()
        Dim KUT1 As New System.Text.StringBuilder()

        KUT1.AppendLine("int DIR=7;")
        KUT1.AppendLine("int PUL=4;")
        KUT1.AppendLine("int HIZ=99;")
        KUT1.AppendLine("long Z=15.0;")
        KUT1.AppendLine("")
        KUT1.AppendLine("void setup() {")
        KUT1.AppendLine("pinMode (PUL, OUTPUT);")
        KUT1.AppendLine("pinMode (DIR, OUTPUT);")
        KUT1.AppendLine("Serial.begin(9600);")
        KUT1.AppendLine("delay(1000);")
        KUT1.AppendLine("}")
        KUT1.AppendLine("")
        KUT1.AppendLine("void loop() {")
        KUT1.AppendLine("digitalWrite(DIR,1);")
        KUT1.AppendLine("Serial.println(Z);")
        KUT1.AppendLine("for (long i=0; i<1600.0*25/Z; i++)")
        KUT1.AppendLine("{")
        KUT1.AppendLine("digitalWrite(PUL,HIGH);")
        KUT1.AppendLine("delayMicroseconds(HIZ);")
        KUT1.AppendLine("digitalWrite(PUL,LOW);")
        KUT1.AppendLine("delayMicroseconds(HIZ);")
        KUT1.AppendLine("}")
        KUT1.AppendLine("delay(200);")
        KUT1.AppendLine("")
        KUT1.AppendLine("}")
        KUT1.AppendLine("")

        RichTextBox1.Text = KUT1.ToString
    End Sub

    ''' <summary>
    ''' Emits a keypad and display sketch: setup prints a fixed title on the first row, and each
    ''' loop pass reads the button ladder on A0 through buton_bul and prints the matching word at
    ''' the start of the second row.
    ''' </summary>
    Sub ARDUINO09_LiquidCrystal_V1()
        Dim KUT1 As New System.Text.StringBuilder()


        KUT1.AppendLine("/*")
        KUT1.AppendLine("Lezzetli Robot Tarifleri")
        KUT1.AppendLine("Arduino İle Nasıl Kullanılır")
        KUT1.AppendLine("LCD Keypad Shield")
        KUT1.AppendLine("VİDEO >>> https://lezzetlirobottarifleri.com/lcd-keypad-shield-arduino-ile-nasil-kullanilir")
        KUT1.AppendLine("*/")
        KUT1.AppendLine("")
        KUT1.AppendLine("#include <LiquidCrystal.h>")
        KUT1.AppendLine("LiquidCrystal ekran(8, 9, 4, 5, 6, 7);")
        KUT1.AppendLine("")
        KUT1.AppendLine("int basilan_tus = 0;")
        KUT1.AppendLine("int okunan_deger = 0;")
        KUT1.AppendLine("")
        KUT1.AppendLine("#define sag 0")
        KUT1.AppendLine("#define yukari 1")
        KUT1.AppendLine("#define asagi 2")
        KUT1.AppendLine("#define sol 3")
        KUT1.AppendLine("#define sec 4")
        KUT1.AppendLine("#define yok 5")
        KUT1.AppendLine("")
        KUT1.AppendLine("")
        KUT1.AppendLine("void setup()")
        KUT1.AppendLine("{")
        KUT1.AppendLine("ekran.begin(16, 2);")
        KUT1.AppendLine("ekran.setCursor(0, 0);")
        KUT1.AppendLine("ekran.print(""Basilan Buton: "");")
        KUT1.AppendLine("}")
        KUT1.AppendLine("")
        KUT1.AppendLine("void loop()")
        KUT1.AppendLine("{")
        KUT1.AppendLine("ekran.setCursor(0, 1);")
        KUT1.AppendLine("basilan_tus = buton_bul();")
        KUT1.AppendLine("")
        KUT1.AppendLine("switch (basilan_tus)")
        KUT1.AppendLine("{")
        KUT1.AppendLine("case sag:")
        KUT1.AppendLine("{")
        KUT1.AppendLine("ekran.print(""sag "");")
        KUT1.AppendLine("break;")
        KUT1.AppendLine("}")
        KUT1.AppendLine("case sol:")
        KUT1.AppendLine("{")
        KUT1.AppendLine("ekran.print(""sol "");")
        KUT1.AppendLine("break;")
        KUT1.AppendLine("}")
        KUT1.AppendLine("case yukari:")
        KUT1.AppendLine("{")
        KUT1.AppendLine("ekran.print(""yukari"");")
        KUT1.AppendLine("break;")
        KUT1.AppendLine("}")
        KUT1.AppendLine("case asagi:")
        KUT1.AppendLine("{")
        KUT1.AppendLine("ekran.print(""asagi "");")
        KUT1.AppendLine("break;")
        KUT1.AppendLine("}")
        KUT1.AppendLine("case sec:")
        KUT1.AppendLine("{")
        KUT1.AppendLine("ekran.print(""sec "");")
        KUT1.AppendLine("break;")
        KUT1.AppendLine("}")
        KUT1.AppendLine("case yok:")
        KUT1.AppendLine("{")
        KUT1.AppendLine("ekran.print(""yok "");")
        KUT1.AppendLine("break;")
        KUT1.AppendLine("}")
        KUT1.AppendLine("}//switch")
        KUT1.AppendLine("}//void")
        KUT1.AppendLine("")
        KUT1.AppendLine("")
        KUT1.AppendLine("")
        ' buton_bul checks the released case first and then tests ascending thresholds, so a
        ' reading is classed by the first bound it falls under. For example, 300 fails < 50 and <
        ' 195 and returns asagi, and any reading from 790 to 1000 falls through to yok.
        KUT1.AppendLine("byte buton_bul()")
        KUT1.AppendLine("{")
        KUT1.AppendLine("okunan_deger = analogRead(A0);")
        KUT1.AppendLine("if (okunan_deger > 1000)")
        KUT1.AppendLine("return yok;")
        KUT1.AppendLine("if (okunan_deger < 50)")
        KUT1.AppendLine("return sag;")
        KUT1.AppendLine("if (okunan_deger < 195)")
        KUT1.AppendLine("return yukari;")
        KUT1.AppendLine("if (okunan_deger < 380)")
        KUT1.AppendLine("return asagi;")
        KUT1.AppendLine("if (okunan_deger < 555)")
        KUT1.AppendLine("return sol;")
        KUT1.AppendLine("if (okunan_deger < 790)")
        KUT1.AppendLine("return sec;")
        KUT1.AppendLine("return yok;")
        KUT1.AppendLine("}")
        KUT1.AppendLine("")
        RichTextBox1.Text = KUT1.ToString
    End Sub
    ''' <summary>
    ''' Emits a stopwatch sketch driven by three flags that getKeyinput sets from the A0 reading.
    ''' loop shows an idle screen and only enters startpgm's timing loop after the start flag goes
    ''' low. Timing runs until the stop flag goes low, and stoppgm then holds the shown value until
    ''' start or resume is seen. The flags go back to HIGH only on a reading above 1000, which is
    ''' the released state.
    ''' </summary>
    Sub ARDUINO10_LiquidCrystal_V2()
        Dim KUT1 As New System.Text.StringBuilder()
        KUT1.AppendLine("//This project is done by Teach Me Something")
        KUT1.AppendLine("// https://www.youtube.com/watch?v=LI0VUDM48IM")
        KUT1.AppendLine("")
        KUT1.AppendLine("#include <LiquidCrystal.h>")
        KUT1.AppendLine("LiquidCrystal lcd(8, 9, 4, 5, 6, 7);")
        KUT1.AppendLine("boolean startsignal = HIGH;")
        KUT1.AppendLine("boolean stopsignal = HIGH;")
        KUT1.AppendLine("boolean resumesignal = HIGH;")
        KUT1.AppendLine("void setup()")
        KUT1.AppendLine("{")
        KUT1.AppendLine("lcd.begin(16, 2);")
        KUT1.AppendLine("lcd.clear();")
        KUT1.AppendLine("Serial.begin(9600);")
        KUT1.AppendLine("lcd.setCursor(0,0);")
        KUT1.AppendLine("lcd.print("" Welcome"");")
        KUT1.AppendLine("lcd.setCursor(0,1);")
        KUT1.AppendLine("lcd.print(""TeachMeSomething"");")
        KUT1.AppendLine("delay(3000);")
        KUT1.AppendLine("}")
        KUT1.AppendLine("double i = 0;")
        KUT1.AppendLine("double a = millis();")
        KUT1.AppendLine("double c ;")
        KUT1.AppendLine("double j = 0;")
        KUT1.AppendLine("")
        KUT1.AppendLine("void loop()")
        KUT1.AppendLine("{")
        KUT1.AppendLine("")
        KUT1.AppendLine("lcd.clear();")
        KUT1.AppendLine("lcd.setCursor(0,1);")
        KUT1.AppendLine("lcd.print("" Press Start"");")
        KUT1.AppendLine("lcd.setCursor(0,0);")
        KUT1.AppendLine("lcd.print("" Stop Watch Kit"");")
        KUT1.AppendLine("delay(150);")
        KUT1.AppendLine("getKeyinput();")
        KUT1.AppendLine("startpgm();")
        KUT1.AppendLine("delay(150);")
        KUT1.AppendLine("}")
        KUT1.AppendLine("")
        KUT1.AppendLine("")
        KUT1.AppendLine("")
        KUT1.AppendLine("void startpgm()")
        KUT1.AppendLine("{")
        KUT1.AppendLine("if(startsignal == LOW)")
        KUT1.AppendLine("{")
        KUT1.AppendLine("Serial.println(""Start Button Pressed"");")
        KUT1.AppendLine("lcd.clear();")
        KUT1.AppendLine("lcd.setCursor(0,0);")
        KUT1.AppendLine("lcd.print("" STOP WATCH"");")
        KUT1.AppendLine("a = millis();")
        KUT1.AppendLine("while(stopsignal == HIGH)")
        KUT1.AppendLine("{")
        KUT1.AppendLine("")
        KUT1.AppendLine("c = millis();")
        ' Elapsed seconds come from the difference of two millis readings held as double, so 2500
        ' ms shows as 2.50.
        KUT1.AppendLine("i = (c - a) / 1000;")
        KUT1.AppendLine("lcd.setCursor(2,1);")
        KUT1.AppendLine("lcd.print(i);")
        KUT1.AppendLine("lcd.setCursor(9,1);")
        KUT1.AppendLine("lcd.print(""Sec's"");")
        KUT1.AppendLine("lcd.setCursor(2,1);")
        KUT1.AppendLine("Serial.println(i);")
        KUT1.AppendLine("delay(100);")
        KUT1.AppendLine("getKeyinput();")
        KUT1.AppendLine("}")
        KUT1.AppendLine("stoppgm();")
        KUT1.AppendLine("}")
        KUT1.AppendLine("}")
        KUT1.AppendLine("void stoppgm()")
        KUT1.AppendLine("{")
        ' The stop message is printed on every call to stoppgm, before the stop flag is checked.
        KUT1.AppendLine("Serial.println(""Stop Button Pressed "");")
        KUT1.AppendLine("if(stopsignal == LOW)")
        KUT1.AppendLine("{")
        KUT1.AppendLine("while(startsignal == HIGH && resumesignal==HIGH)")
        KUT1.AppendLine("{")
        KUT1.AppendLine("lcd.setCursor(2,1);")
        KUT1.AppendLine("lcd.print(i);")
        KUT1.AppendLine("lcd.setCursor(11,1);")
        KUT1.AppendLine("lcd.print("""");")
        KUT1.AppendLine("lcd.setCursor(2,1);")
        KUT1.AppendLine("Serial.println(i);")
        KUT1.AppendLine("delay(100);")
        KUT1.AppendLine("getKeyinput();")
        KUT1.AppendLine("}")
        KUT1.AppendLine("resumepgm();")
        KUT1.AppendLine("while(startsignal==LOW)")
        KUT1.AppendLine("{")
        KUT1.AppendLine("getKeyinput ();")
        KUT1.AppendLine("}")
        KUT1.AppendLine("}")
        KUT1.AppendLine("}")
        KUT1.AppendLine("void resumepgm()")
        KUT1.AppendLine("{")
        KUT1.AppendLine("Serial.println(""Resume Button Pressed"");")
        KUT1.AppendLine("if(resumesignal == LOW)")
        KUT1.AppendLine("{")
        KUT1.AppendLine("")
        KUT1.AppendLine("//lcd.clear();")
        ' Resume restarts the millis base and keeps the stopped total in j, so timing continues
        ' from that total. For example, stopped at 12.5 s and resumed, the display shows 3 + 12.5
        ' = 15.5 three seconds later.
        KUT1.AppendLine("a = millis();")
        KUT1.AppendLine("j=i;")
        KUT1.AppendLine("while( stopsignal == HIGH)")
        KUT1.AppendLine("{")
        KUT1.AppendLine("c = millis();")
        KUT1.AppendLine("i = ((c - a) / 1000)+j;")
        KUT1.AppendLine("lcd.setCursor(2,1);")
        KUT1.AppendLine("lcd.print(i);")
        KUT1.AppendLine("lcd.setCursor(9,1);")
        KUT1.AppendLine("lcd.print(""Sec's"");")
        KUT1.AppendLine("lcd.setCursor(2,1);")
        KUT1.AppendLine("delay(100);")
        KUT1.AppendLine("Serial.println(i);")
        KUT1.AppendLine("getKeyinput();")
        KUT1.AppendLine("}")
        KUT1.AppendLine("if(stopsignal==LOW)")
        KUT1.AppendLine("{")
        KUT1.AppendLine("getKeyinput ();")
        KUT1.AppendLine("stoppgm();")
        KUT1.AppendLine("}")
        KUT1.AppendLine("}")
        KUT1.AppendLine("}")
        KUT1.AppendLine("")
        KUT1.AppendLine("")
        KUT1.AppendLine("")
        KUT1.AppendLine("")
        KUT1.AppendLine("void getKeyinput() {")
        ' Readings map to flags as follows: under 50 sets stop, 400 to 599 sets resume, and 600 to
        ' 799 sets start. Readings from 50 to 399 and from 800 to 1000 change nothing.
        KUT1.AppendLine("int key = analogRead(A0);")
        KUT1.AppendLine("if (key > 1000)")
        KUT1.AppendLine("{")
        KUT1.AppendLine("startsignal=HIGH;")
        KUT1.AppendLine("stopsignal=HIGH;")
        KUT1.AppendLine("resumesignal=HIGH;")
        KUT1.AppendLine("}")
        KUT1.AppendLine("// Serial.println(key);")
        KUT1.AppendLine("")
        KUT1.AppendLine("if (key < 50) // Right Key")
        KUT1.AppendLine("stopsignal=LOW;")
        KUT1.AppendLine("else if (key < 200) // Up Key")
        KUT1.AppendLine("{")
        KUT1.AppendLine("}")
        KUT1.AppendLine("else if (key < 400) // Down Key")
        KUT1.AppendLine("{")
        KUT1.AppendLine("}")
        KUT1.AppendLine("else if (key < 600) //Left Key")
        KUT1.AppendLine("resumesignal=LOW;")
        KUT1.AppendLine("else if (key < 800) //Result")
        KUT1.AppendLine("startsignal=LOW;")
        KUT1.AppendLine("}")

        RichTextBox1.Text = KUT1.ToString
    End Sub

    ''' <summary>
    ''' AutoScaleMode is set to None before the font change, so the larger Arial 14 font does not
    ''' rescale the form's controls. The list is filled only after the form is configured.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "ARDUINO..."
        Me.AutoScaleMode = AutoScaleMode.None
        Me.Font = New Font("ARIAL", 14)
        Me.WindowState = FormWindowState.Maximized
        ListBox1_ITEMS()
    End Sub

    ''' <summary>
    ''' The menu is emptied and rebuilt on every right click, so each new item carries exactly one
    ''' Click handler and earlier handlers stay with the cleared items instead of piling up. The
    ''' menu uses the form's font and opens at the screen cursor position.
    ''' </summary>
    Private Sub RichTextBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles RichTextBox1.MouseDown
        If e.Button = MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("RENKSİZ") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RENKSİZ
            ContextMenuStrip1.Items.Add("RENKLE") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RENKLE
            ContextMenuStrip1.Items.Add("SEÇİLENİ_KOPYALA") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_SEÇİLENİ_KOPYALA
            ContextMenuStrip1.Items.Add("TÜMÜNÜ KOPYALA") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_TÜMÜNÜ_KOPYALA
            ContextMenuStrip1.Items.Add("KAYDET_TXT_UTF8") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KAYDET_TXT_UTF8
            ContextMenuStrip1.Font = Me.Font
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Turns a list entry into a file name in three passes. It drops every character outside the
    ''' set of digits, Latin and Turkish letters, underscore and space; it then collapses repeated
    ''' spaces and trims; finally it strips leading spaces, digits and underscores one at a time.
    ''' Example: "05 Hız!" loses "!", then "0", "5" and the space, giving "Hız". An input made only
    ''' of such leading characters, such as "123", ends as the empty string.
    ''' </summary>
    Public Function DOSYAADIDUZELT_TÜRKÇE(DOSYAADI As String) As String
        Dim xMth1 As Char() = "0123456789ABCÇDEFGĞHIİJKLMNOÖPQRSŞTUÜVWXYZabcçdefgğhıijklmnoöpqrsştuüvwxyz_ ".ToArray()
        For Each INX As Char In DOSYAADI.ToArray
            If xMth1.Contains(INX) = False Then DOSYAADI = Replace(DOSYAADI, INX, "")
        Next
        ' Each pass halves a run of spaces, rounding up, so three passes reduce runs of up to
        ' eight spaces to one; a run of 9 goes to 5, then 3, then 2.
        For i As Integer = 1 To 3
            DOSYAADI = Replace(DOSYAADI, "  ", " ")
        Next
        DOSYAADI = Trim(DOSYAADI)
        Dim xDOSYA As Char() = (" 0123456789-_").ToCharArray
        ' The loop bound is the length before stripping, so there is at most one iteration per
        ' character. When a single strippable character is left, the method returns the empty
        ' string at once.
        For iDOSYA As Integer = 1 To DOSYAADI.Length
            If xDOSYA.Contains(Mid(DOSYAADI, 1, 1)) Then
                If DOSYAADI.ToString.Length = 1 Then
                    DOSYAADI = ""
                    Return DOSYAADI
                End If

                If DOSYAADI.ToString.Length > 1 Then
                    DOSYAADI = Mid(DOSYAADI, 2, DOSYAADI.ToString.Length)
                    ' The 64-character limit is applied only when a leading character has just
                    ' been removed.
                    DOSYAADI = Mid(DOSYAADI, 1, 64)
                End If
            Else
                Exit For
            End If
        Next
        Return DOSYAADI
    End Function

    ''' <summary>
    ''' Clearing first means an empty selection leaves the clipboard empty rather than holding older
    ''' content. The box keeps line ends as LF, and these are widened to CRLF for other Windows
    ''' programs.
    ''' </summary>
    Sub RTB1_SEÇİLENİ_KOPYALA()
        Clipboard.Clear()
        Dim xKOPYA As String = Replace(RichTextBox1.SelectedText, vbLf, vbCrLf)
        If xKOPYA <> "" Then Clipboard.SetText(xKOPYA)
    End Sub
    ''' <summary>
    ''' Uses the control's own copy, which also puts the content on the clipboard as rich text, so
    ''' colouring from RENKLE is kept. Any error is ignored, and the whole text stays selected
    ''' afterwards.
    ''' </summary>
    Sub RTB1_TÜMÜNÜ_KOPYALA()
        On Error Resume Next
        RichTextBox1.SelectAll()
        RichTextBox1.Copy()
    End Sub
    ''' <summary>
    ''' The text is buffered before Clear and written back as plain text, which removes all colour
    ''' but keeps the characters.
    ''' </summary>
    Sub RENKSİZ()
        Dim TXT1 As New System.Text.StringBuilder()
        TXT1.Append(RichTextBox1.Text)
        RichTextBox1.Clear()
        RichTextBox1.Text = TXT1.ToString
    End Sub

    ''' <summary>
    ''' Suggests a file name cleaned from the selected list entry. It then writes a REM line naming
    ''' the entry followed by the box text, overwriting any existing file and using UTF-8 without a
    ''' byte order mark. The header line ends with the platform line end, while the body keeps the
    ''' box's own line ends. Afterwards the file is handed to Explorer, which opens it with its
    ''' associated program; the call does not wait for it.
    ''' </summary>
    Private Sub KAYDET_TXT_UTF8()
        SaveFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        SaveFileDialog1.FileName = DOSYAADIDUZELT_TÜRKÇE(ListBox1.Text)
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            Dim sBUILDER As New System.Text.StringBuilder()
            sBUILDER.AppendLine("REM " & ListBox1.Text)
            sBUILDER.Append(RichTextBox1.Text)

            Dim WriteStreamUTF8 = New System.IO.StreamWriter(SaveFileDialog1.FileName, False, New System.Text.UTF8Encoding(False))
            WriteStreamUTF8.Write(sBUILDER.ToString)
            WriteStreamUTF8.Close()
            Shell("EXPLORER """ & SaveFileDialog1.FileName & """", AppWinStyle.MaximizedFocus, False)
        End If
    End Sub

    ''' <summary>
    ''' Colours the text in three ordered passes over a plain-text copy: sketch words in blue,
    ''' comment tails in green and quoted text in magenta. Later passes paint over earlier ones, so
    ''' a keyword inside a comment ends up green and a quote inside a comment ends up magenta. The
    ''' result is copied back as RTF, and then the zoom and caret position saved at the start are
    ''' restored. Because of On Error Resume Next, a failing step is skipped and the remaining steps
    ''' still run.
    ''' </summary>
    Private Sub RENKLE()
        On Error Resume Next
        ' Colouring runs on a hidden copy, so the Find selections do not move the visible caret.
        Dim rtbSearchedMe As New RichTextBox
        Dim rtbMeToSearch As RichTextBox = RichTextBox1
        rtbSearchedMe.Font = rtbMeToSearch.Font
        rtbSearchedMe.Rtf = rtbMeToSearch.Rtf
        Dim curZoom As Double = rtbMeToSearch.ZoomFactor
        Dim ss As Integer = rtbMeToSearch.SelectionStart
        Dim a As Integer
        Dim b As Integer
        Dim sb As New System.Text.StringBuilder
        sb.Append(rtbMeToSearch.Text)
        ' Refilling from the plain text drops any colour already present, so every run starts from
        ' the same uncoloured state.
        rtbSearchedMe.Clear()
        rtbSearchedMe.Text = sb.ToString
        ' Sketch words, whole words only.
        For Each kelime As String In New String() {"void", "int", "long", "for", "if", "else", "HIGH", "LOW", "OUTPUT", "INPUT", "pinMode", "digitalWrite", "digitalRead", "analogRead", "analogWrite", "delay", "delayMicroseconds", "Serial"}
            ' Find selects the match it returns, so only the length is set before colouring.
            ' WholeWord stops, for example, int from matching inside print. The search is not case
            ' sensitive, so a whole word such as For is matched too.
            a = rtbSearchedMe.Find(kelime, 0, rtbSearchedMe.Text.Length, RichTextBoxFinds.WholeWord)
            While a <> -1
                rtbSearchedMe.SelectionLength = kelime.Length
                rtbSearchedMe.SelectionColor = Color.Blue
                ' Stops once the next start position would reach the end of the text, so Find is
                ' never asked to start past it.
                If a + 1 >= rtbSearchedMe.Text.Length Then Exit While
                a = rtbSearchedMe.Find(kelime, a + 1, rtbSearchedMe.Text.Length, RichTextBoxFinds.WholeWord)
            End While
        Next
        ' Comments from // to the end of the line.
        a = rtbSearchedMe.Find("//", 0, rtbSearchedMe.Text.Length, RichTextBoxFinds.None)
        While a <> -1
            ' The comment span runs from // up to, but not including, the next LF, or to the end
            ' of the text on the last line. The next search starts at that LF, so several // on
            ' one line are painted only once.
            b = rtbSearchedMe.Text.IndexOf(vbLf, a)
            If b = -1 Then b = rtbSearchedMe.Text.Length
            rtbSearchedMe.SelectionStart = a : rtbSearchedMe.SelectionLength = b - a
            rtbSearchedMe.SelectionColor = Color.Green
            If b + 1 >= rtbSearchedMe.Text.Length Then Exit While
            a = rtbSearchedMe.Find("//", b, rtbSearchedMe.Text.Length, RichTextBoxFinds.None)
        End While
        ' Quoted text, quotes taken in pairs on the same line.
        a = rtbSearchedMe.Text.IndexOf(Chr(34))
        While a <> -1
            ' Quotes are paired in order of appearance across the whole text, first with second
            ' and third with fourth; a lone last quote is left uncoloured.
            b = rtbSearchedMe.Text.IndexOf(Chr(34), a + 1)
            If b = -1 Then Exit While
            rtbSearchedMe.SelectionStart = a : rtbSearchedMe.SelectionLength = b - a + 1
            rtbSearchedMe.SelectionColor = Color.Magenta
            a = rtbSearchedMe.Text.IndexOf(Chr(34), b + 1)
        End While
        ' Copying the RTF back moves all colours to the visible box in one assignment, and the
        ' temporary box is then released.
        rtbMeToSearch.Rtf = rtbSearchedMe.Rtf
        rtbSearchedMe.Dispose()
        ' Mono's RTF round trip adds line ends after the text: they are cut off again.
        If rtbMeToSearch.TextLength > sb.Length Then
            rtbMeToSearch.Select(sb.Length, rtbMeToSearch.TextLength - sb.Length)
            rtbMeToSearch.SelectedText = ""
        End If
        ' Stepping the zoom through 1 before setting the saved value makes the control apply the
        ' saved zoom again after its content was replaced.
        rtbMeToSearch.ZoomFactor = 1
        rtbMeToSearch.ZoomFactor = curZoom
        ' The caret returns to its saved offset with no selection. Colouring leaves the characters
        ' unchanged, so the offset still points at the same character.
        rtbMeToSearch.SelectionStart = ss
        rtbMeToSearch.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Opens a link clicked in the box with the system's default handler for it.
    ''' </summary>
    Private Sub RichTextBox1_LinkClicked(sender As Object, e As LinkClickedEventArgs) Handles RichTextBox1.LinkClicked
        Process.Start(e.LinkText)
    End Sub
End Class
