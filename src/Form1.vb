''' <summary>
''' Computes a seismic coefficient C = A·B·I/R from height, zone acceleration, importance and
''' behaviour factors, a structural system and a ground type, and can export the working as a text
''' sheet or a spectrum table. BtnCalc_Click and both menu handlers each repeat the same chain: the
''' system string picks a period coefficient, the ground string picks Tzero, Ts and S, height gives
''' the period T, T picks a branch of a three-part curve, and results are truncated to four
''' decimals. The exports start disabled, BtnCalc_Click enables them, and each input-change handler
''' disables them and blanks the labels. Each export still recomputes from the controls.
''' </summary>
Public Class Form1


    ''' <summary>
    ''' Writes C (shown as "C="), the value printed as I* on the calculation sheet (shown as "I="),
    ''' T, Z, Rw and a fixed S onto the labels, then enables the two export menu items.
    ''' </summary>
    Private Sub BtnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCalc.Click
        Dim R As Double
        Dim A As Double
        Dim B As Double
        Dim C As Double
        Dim I As Double
        Dim HighU As Double
        Dim TimeU As Double
        Dim Tzero As Double
        Dim Ts As Double
        Dim S As Double
        Dim Coefficient As Double
        Dim Tu As Integer
        Dim key1 As String
        Dim key2 As String
        Dim T As Double
        Dim m As Double

        ' Val reads the leading number and stops at the first character it can't parse. It always
        ' uses a period as the decimal point. An empty or non-numeric box gives 0, not an
        ' exception.
        HighU = Val(High.Text.ToString)
        A = Val(Acceleration.Text.ToString)
        I = Val(Importance.Text.ToString)
        R = Val(Behavior.Text.ToString)

        key1 = Stype.Text.ToString
        key2 = Gtype.Text.ToString

        ' B first holds the period coefficient used to pick the period formula below. Later in
        ' this method it is reused to hold the truncated spectral factor.
        Select Case key1
            Case "قاب خمشی فولادی"
                B = 0.08
            Case "قاب خمشی بتنی"
                B = 0.07
            Case "سایر سیستم ها"
                B = 0.05
        End Select

        ' Tu only numbers the ground type. If Gtype matches no case, Tzero, Ts and S all stay 0.
        Select Case key2
            Case "زمین نوع 1"
                Tzero = 0.1
                Ts = 0.4
                S = 1.5
                Tu = 1
            Case "زمین نوع 2"
                Tzero = 0.1
                Ts = 0.5
                S = 1.5
                Tu = 2
            Case "زمین نوع 3"
                Tzero = 0.15
                Ts = 0.7
                S = 1.75
                Tu = 3
            Case "زمین نوع 4"
                Tzero = 0.15
                Ts = 1
                Tu = 4
                ' Exact comparison of the parsed double with the literals. Text such as "0.20"
                ' still matches, because Val gives the same double as "0.2".
                Select Case A
                    Case 0.2, 0.25
                        S = 2.25
                    Case Else
                        S = 1.75
                End Select
        End Select

        ' B is compared with the same literals assigned above. If Stype matched no case, B stays
        ' 0, no branch runs and T stays 0.
        Select Case B
            Case 0.08
                If CheckBox1.Checked Then
                    ' 0.1 equals 0.08 × 1.25, so each system gains the same 1.25 factor when
                    ' CheckBox1 is checked. For example, H = 16 gives 16^0.75 = 8, so T = 0.8
                    ' checked or 0.64 unchecked.
                    T = 0.1 * HighU ^ 0.75
                Else
                    T = 0.08 * HighU ^ 0.75
                End If
            Case 0.07
                If CheckBox1.Checked Then
                    T = 0.07 * 1.25 * HighU ^ 0.75
                Else
                    T = 0.07 * HighU ^ 0.75
                End If
            Case 0.05
                If CheckBox1.Checked Then
                    T = 0.05 * 1.25 * HighU ^ 0.75
                Else
                    T = 0.05 * HighU ^ 0.75
                End If
        End Select
        ' The ranges overlap at Tzero and Ts, and the first matching Case wins. Both formulas give
        ' S + 1 at those points, so the curve stays continuous. For example, H = 16 m on the 0.08
        ' system gives T = 0.08 × 16^0.75 = 0.64. With Ts = 0.4 and S = 1.5 that gives 2.5 ×
        ' (0.4/0.64)^(2/3) ≈ 1.8275.
        Select Case T
            Case 0 To Tzero
                C = 1 + S * (T / Tzero)
            Case Tzero To Ts
                C = S + 1
            Case Is > Ts
                C = (S + 1) * ((Ts / T) ^ (2 / 3))
        End Select

        ' C still holds the spectral factor here, so Coefficient is A·B·I/R.
        ' For example, A = 0.35, C = 1.8275, I = 1 and R = 7 give about 0.0914.
        Coefficient = (A * C * I) / R
        ' Int rounds toward negative infinity, so for positive values these four lines truncate to
        ' four decimals rather than round. In the running example 1.827512 becomes 1.8275 and the
        ' coefficient 0.091376 becomes 0.0913.
        TimeU = Int(T * 10000) / 10000
        B = Int(C * 10000) / 10000
        m = Int(Coefficient * 10000) / 10000
        ' C is overwritten with C·I·T^(2/3)/1.25, the value the calculation sheet prints as I*. In
        ' the running example: 1.827512 × 1 × 0.64^(2/3) ≈ 1.827512 × 0.742654 ≈ 1.357202, then
        ' divided by 1.25 ≈ 1.085762, truncated to 1.0857.
        C = Int(C * I * 10000 * (T ^ (2 / 3)) / 1.25) / 10000

        Label1.Text = "C= " & m.ToString
        ' Label2 receives the I* value, not the importance factor read from the Importance
        ' control.
        Label2.Text = "I= " & C.ToString
        Label3.Text = "T= " & TimeU.ToString
        ZoneFactor.Text = "Z= " & A.ToString
        Rw.Text = "Rw= " & R.ToString
        ' S is always shown as 1, the value the calculation sheet assumes when it derives I*.
        Seismic.Text = "S= " & "1"
        ' Enabling happens only here. Form1_Load and every input handler disable these items
        ' again.
        Me.CalculationSheetToolStripMenuItem.Enabled = True
        Me.SpectrumToolStripMenuItem.Enabled = True

    End Sub
    ''' <summary>
    ''' Besides clearing results, this makes sure CheckBox1 is usable. For the third system string
    ''' it also forces the box checked, which raises CheckBox1_CheckedChanged and clears the results
    ''' a second time. For the other systems the box keeps its current state.
    ''' </summary>
    Private Sub Stype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stype.SelectedIndexChanged
        Me.CalculationSheetToolStripMenuItem.Enabled = False
        Me.SpectrumToolStripMenuItem.Enabled = False
        Label1.Text = "C= "
        Label2.Text = "I= "
        Label3.Text = "T= "
        Rw.Text = "Rw= "
        ZoneFactor.Text = "Z= "
        Seismic.Text = "S= "
        If Stype.Text = "سایر سیستم ها" Then
            With CheckBox1
                .Enabled = True
                .Checked = True
            End With
        Else
            With CheckBox1
                .Enabled = True
            End With
        End If
    End Sub

    ''' <summary>
    ''' Repeats the BtnCalc_Click chain on the current inputs, refreshes three labels, and, if the
    ''' user confirms a file name, writes the step-by-step working to a text file through file
    ''' number 2.
    ''' </summary>
    Private Sub CalculationSheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculationSheetToolStripMenuItem.Click

        Dim R As Double
        Dim A As Double
        Dim B As Double
        Dim Bf As Double
        Dim C As Double
        Dim I As Double
        Dim HighU As Double
        Dim TimeU As Double
        Dim Tzero As Double
        Dim Ts As Double
        Dim S As Double
        Dim Coefficient As Double
        Dim Tu As Integer
        Dim key1 As String
        Dim key2 As String
        Dim T As Double
        Dim m As Double

        HighU = Val(High.Text.ToString)
        A = Val(Acceleration.Text.ToString)
        I = Val(Importance.Text.ToString)
        R = Val(Behavior.Text.ToString)

        key1 = Stype.Text.ToString
        key2 = Gtype.Text.ToString

        Select Case key1
            Case "قاب خمشی فولادی"
                B = 0.08
            Case "قاب خمشی بتنی"
                B = 0.07
            Case "سایر سیستم ها"
                B = 0.05
        End Select

        Select Case key2
            Case "زمین نوع 1"
                Tzero = 0.1
                Ts = 0.4
                S = 1.5
                Tu = 1
            Case "زمین نوع 2"
                Tzero = 0.1
                Ts = 0.5
                S = 1.5
                Tu = 2
            Case "زمین نوع 3"
                Tzero = 0.15
                Ts = 0.7
                S = 1.75
                Tu = 3
            Case "زمین نوع 4"
                Tzero = 0.15
                Ts = 1
                Tu = 4
                Select Case A
                    Case 0.2, 0.25
                        S = 2.25
                    Case Else
                        S = 1.75
                End Select
        End Select

        ' As in BtnCalc_Click, CheckBox1 grows the period by 1.25 for every system.
        Select Case B
            Case 0.08
                If CheckBox1.Checked Then
                    T = 0.08 * 1.25 * HighU ^ 0.75
                Else
                    T = 0.08 * HighU ^ 0.75
                End If
            Case 0.07
                If CheckBox1.Checked Then
                    T = 0.07 * 1.25 * HighU ^ 0.75
                Else
                    T = 0.07 * HighU ^ 0.75
                End If
            Case 0.05
                If CheckBox1.Checked Then
                    T = 0.05 * 1.25 * HighU ^ 0.75
                Else
                    T = 0.05 * HighU ^ 0.75
                End If
        End Select
        Select Case T
            Case 0 To Tzero
                C = 1 + S * (T / Tzero)
            Case Tzero To Ts
                C = S + 1
            Case Is > Ts
                C = (S + 1) * ((Ts / T) ^ (2 / 3))
        End Select

        Coefficient = A * C * I / R
        TimeU = Int(T * 10000) / 10000
        ' The truncated spectral factor goes into Bf here, not into B as in the other handlers. B
        ' must keep the period coefficient because the Select Case B that prints the period
        ' formula still needs it.
        Bf = Int(C * 10000) / 10000
        m = Int(Coefficient * 10000) / 10000
        C = Int(C * I * 10000 * (T ^ (2 / 3)) / 1.25) / 10000

        Label1.Text = "C= " & m.ToString
        Label2.Text = "I= " & C.ToString
        Label3.Text = "T= " & TimeU.ToString


        SaveFileDialog1.Filter = "Text Files (*.txt)|*.txt"
        SaveFileDialog1.FileName = "Calculation Sheet"
        ' Nothing is written on Cancel. OpenMode.Output creates the file, or replaces an existing
        ' one.
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            FileOpen(2, SaveFileDialog1.FileName, OpenMode.Output)
            PrintLine(2, "Calculation of earthquake factor based on 2800 code")
            PrintLine(2, "---------------------------------------------------")
            PrintLine(2, "      ")
            PrintLine(2, "V = C W")
            PrintLine(2, "C = A B I / R")
            PrintLine(2, "   ")

            PrintLine(2, "A= " & A.ToString)
            PrintLine(2, "I= " & I.ToString)
            PrintLine(2, "R= " & R.ToString)
            PrintLine(2, "H= " & HighU.ToString & " m")
            PrintLine(2, " ")

            ' Str puts a leading space before a non-negative number, so this line shows two spaces
            ' after "=".
            PrintLine(2, "Type of Ground = " & Str(Tu) & "  =>")
            PrintLine(2, " ")
            PrintLine(2, "T0 = " & Tzero.ToString)
            PrintLine(2, "Ts = " & Ts.ToString)
            PrintLine(2, "S = " & S.ToString)
            PrintLine(2, "  ")

            Select Case B
                Case 0.08
                    If CheckBox1.Checked Then
                        PrintLine(2, "T = 1.25 x 0.08 x H ^ 0.75 = 1.25 x 0.08 x " & Str(HighU) & " ^ 0.75 = " & TimeU.ToString)
                    Else
                        PrintLine(2, "T = 0.08 x H ^ 0.75 = 0.08 x " & Str(HighU) & " ^ 0.75 = " & TimeU.ToString)
                    End If
                Case 0.07
                    If CheckBox1.Checked Then
                        PrintLine(2, "T = 1.25 x 0.07 x H ^ 0.75 = 1.25 x 0.07 x " & Str(HighU) & " ^ 0.75 = " & TimeU.ToString)
                    Else
                        PrintLine(2, "T = 0.07 x H ^ 0.75 = 0.07 x " & Str(HighU) & " ^ 0.75 = " & TimeU.ToString)
                    End If
                Case 0.05
                    If CheckBox1.Checked Then
                        PrintLine(2, "T = 1.25 x 0.05 x H ^ 0.75 = 1.25 x 0.05 x " & Str(HighU) & " ^ 0.75 = " & TimeU.ToString)
                    Else
                        PrintLine(2, "T = 0.05 x H ^ 0.75 = 0.05 x " & Str(HighU) & " ^ 0.75 = " & TimeU.ToString)
                    End If
            End Select
            PrintLine(2, " ")
            ' The branch is chosen on the untruncated T, while the printed values are the
            ' truncated TimeU and Bf.
            Select Case T
                Case 0 To Tzero
                    PrintLine(2, "0 < T < T0   => B = 1 + S x ( T / T0 ) = 1 + " & S.ToString & " x ( " & TimeU.ToString & " / " & Tzero.ToString & " = " & Bf.ToString)
                Case Tzero To Ts
                    PrintLine(2, "T0 < T < Ts   => B = S + 1 = " & S.ToString & " + 1 = " & Bf.ToString)
                Case Is > Ts
                    PrintLine(2, "Ts < T   => B = (S + 1) x ( Ts / T ) ^ ( 2/3 ) = ( " & S.ToString & " + 1 ) x ( " & Ts.ToString & " / " & TimeU.ToString & " ) ^ ( 2/3 ) = " & Bf.ToString)
            End Select
            PrintLine(2, " ")

            ' Str(R) again adds a leading space, unlike the ToString calls on the same line.
            PrintLine(2, "C = A B I / R = " & A.ToString & " x " & Bf.ToString & " x " & I.ToString & " / " & Str(R) & " = " & m.ToString)
            PrintLine(2, " ")
            PrintLine(2, " ")
            PrintLine(2, "Calculation of UBC 94 code parameters")
            PrintLine(2, "-------------------------------------")
            PrintLine(2, " ")
            PrintLine(2, " ")
            PrintLine(2, "ZI*C* / Rw = ABI / R")

            PrintLine(2, " ")
            PrintLine(2, "Rw = R = " & R.ToString)
            PrintLine(2, " ")
            PrintLine(2, "Z = A = " & A.ToString & "         =>     I*= BI/C*")
            PrintLine(2, " ")
            PrintLine(2, "C* = 1.25 S / T ^ (2/3)")
            PrintLine(2, " ")
            PrintLine(2, "S = 1    =>    C* = 1.25 / T ^ (2/3)     =>")
            PrintLine(2, " ")
            ' C holds I* here, because it was overwritten from the spectral factor just after the
            ' calculation.
            PrintLine(2, "I* = BI T ^ (2/3) / 1.25 = " & Bf.ToString & " x " & I.ToString & " x " & TimeU.ToString & " ^ (2/3) / 1.25 = " & C.ToString)

            FileClose(2)
        End If
    End Sub

    ''' <summary>
    ''' Repeats the calculation and refreshes the labels, then writes a two-column table of period
    ''' against spectral factor for the chosen ground type through file number 1.
    ''' </summary>
    Private Sub SpectrumToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpectrumToolStripMenuItem.Click
        Dim R As Double
        Dim A As Double
        Dim B As Double
        Dim C As Double
        Dim I As Double
        Dim HighU As Double
        Dim TimeU As Double
        Dim Tzero As Double
        Dim Ts As Double
        Dim S As Double
        Dim Coefficient As Double
        Dim Tu As Integer
        Dim key1 As String
        Dim key2 As String
        Dim Hundredths As Integer
        Dim T As Double
        Dim m As Double

        HighU = Val(High.Text.ToString)
        A = Val(Acceleration.Text.ToString)
        I = Val(Importance.Text.ToString)
        R = Val(Behavior.Text.ToString)

        key1 = Stype.Text.ToString
        key2 = Gtype.Text.ToString

        Select Case key1
            Case "قاب خمشی فولادی"
                B = 0.08
            Case "قاب خمشی بتنی"
                B = 0.07
            Case "سایر سیستم ها"
                B = 0.05
        End Select

        Select Case key2
            Case "زمین نوع 1"
                Tzero = 0.1
                Ts = 0.4
                S = 1.5
                Tu = 1
            Case "زمین نوع 2"
                Tzero = 0.1
                Ts = 0.5
                S = 1.5
                Tu = 2
            Case "زمین نوع 3"
                Tzero = 0.15
                Ts = 0.7
                S = 1.75
                Tu = 3
            Case "زمین نوع 4"
                Tzero = 0.15
                Ts = 1
                Tu = 4
                Select Case A
                    Case 0.2, 0.25
                        S = 2.25
                    Case Else
                        S = 1.75
                End Select
        End Select

        Select Case B
            Case 0.08
                If CheckBox1.Checked Then
                    T = 0.08 * 1.25 * HighU ^ 0.75
                Else
                    T = 0.08 * HighU ^ 0.75
                End If
            Case 0.07
                If CheckBox1.Checked Then
                    T = 0.07 * 1.25 * HighU ^ 0.75
                Else
                    T = 0.07 * HighU ^ 0.75
                End If
            Case 0.05
                If CheckBox1.Checked Then
                    T = 0.05 * 1.25 * HighU ^ 0.75
                Else
                    T = 0.05 * HighU ^ 0.75
                End If
        End Select
        Select Case T
            Case 0 To Tzero
                C = 1 + S * (T / Tzero)
            Case Tzero To Ts
                C = S + 1
            Case Is > Ts
                C = (S + 1) * ((Ts / T) ^ (2 / 3))
        End Select

        Coefficient = A * C * I / R
        TimeU = Int(T * 10000) / 10000
        B = Int(C * 10000) / 10000
        m = Int(Coefficient * 10000) / 10000
        C = Int(C * I * 10000 * (T ^ (2 / 3)) / 1.25) / 10000

        Label1.Text = "C= " & m.ToString
        Label2.Text = "I= " & C.ToString
        Label3.Text = "T= " & TimeU.ToString

        SaveFileDialog1.Filter = "Text Files (*.txt)|*.txt"
        SaveFileDialog1.FileName = "Spectrum"
        ' The dialog result is not checked. Cancel leaves FileName at the preset "Spectrum", which
        ' the test below treats as no choice. A confirmed choice becomes a full path and passes.
        SaveFileDialog1.ShowDialog()

        If SaveFileDialog1.FileName <> "" And SaveFileDialog1.FileName <> "Spectrum" Then
            FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)

            ' Hundredths counts the period in hundredths of a second, giving 101 rows from 0.00 to 5.00 s
            ' in 0.05 s steps. The bounds below are scaled by 100 to match.
            For Hundredths = 0 To 500 Step 5
                ' Hundredths is an Integer compared with doubles. For ground type 1 the bounds are
                ' 10 and 40: row 5 gives 1 + 1.5 × 0.5 = 1.75, rows 10 to 40 give 2.5, and row 45
                ' gives 2.5 × (40/45)^(2/3) ≈ 2.3112.
                Select Case Hundredths
                    Case 0 To Tzero * 100
                        B = 1 + S * (Hundredths / 100 / Tzero)
                    Case Tzero * 100 To Ts * 100
                        B = S + 1
                    Case Is > Ts * 100
                        ' Hundredths is above Ts·100 in this branch, so the division never sees 0.
                        B = (S + 1) * ((100 * Ts / Hundredths) ^ (2 / 3))
                End Select
                ' TAB() with no argument moves to the next print zone, separating the period from
                ' the factor truncated to four decimals.
                PrintLine(1, Hundredths / 100, TAB(), Int(B * 10000) / 10000)
            Next

            FileClose(1)
        End If


    End Sub

    ''' <summary>
    ''' The exports stay unavailable until the first successful BtnCalc_Click.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CalculationSheetToolStripMenuItem.Enabled = False
        Me.SpectrumToolStripMenuItem.Enabled = False
    End Sub

    ''' <summary>
    ''' The acceleration also affects the result through S for the fourth ground type, so a change
    ''' here makes earlier results stale.
    ''' </summary>
    Private Sub Acceleration_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Acceleration.SelectedIndexChanged
        Me.CalculationSheetToolStripMenuItem.Enabled = False
        Me.SpectrumToolStripMenuItem.Enabled = False
        Label1.Text = "C= "
        Label2.Text = "I= "
        Label3.Text = "T= "
        Rw.Text = "Rw= "
        ZoneFactor.Text = "Z= "
        Seismic.Text = "S= "
    End Sub

    ''' <summary>
    ''' A new behaviour factor changes the divisor R, so the shown results are cleared and the
    ''' exports disabled.
    ''' </summary>
    Private Sub Behavior_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Behavior.SelectedIndexChanged
        Me.CalculationSheetToolStripMenuItem.Enabled = False
        Me.SpectrumToolStripMenuItem.Enabled = False
        Label1.Text = "C= "
        Label2.Text = "I= "
        Label3.Text = "T= "
        Rw.Text = "Rw= "
        ZoneFactor.Text = "Z= "
        Seismic.Text = "S= "
    End Sub

    ''' <summary>
    ''' Incremented on each successful parse of High. Nothing else in the form reads it.
    ''' </summary>
    Dim EditCount As Integer = 0
    ''' <summary>
    ''' Last height that parsed. It is 0 until the first successful parse, and High_TextChanged
    ''' treats 0 as nothing to restore.
    ''' </summary>
    Dim LastHeight As Double

    ''' <summary>
    ''' Keeps High numeric. A failed parse restores the last value that parsed, kept in LastHeight, or
    ''' clears the box when that value is 0.
    ''' </summary>
    Private Sub High_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles High.TextChanged

        Try
            ' CType to Double throws on text that isn't a number, including an empty string, which
            ' sends control to the Catch block. The parse uses the current culture, unlike Val in
            ' the calculation handlers.
            LastHeight = CType(High.Text, Double)
            EditCount = EditCount + 1

        Catch ex As Exception

            ' The listed partial entries are left as typed, so the user can clear the box or begin
            ' a decimal without it being reset.
            Select Case High.Text
                Case "0"
                Case "0."
                Case "."
                Case ""
                Case Else
                    ' For example, typing "a" into an empty box finds LastHeight = 0 and clears
                    ' the box. Typing "12a" after "12" restores "12".
                    If LastHeight = 0 Then
                        High.Text = ""
                    Else
                        ' Assigning the Double converts it to text and raises TextChanged again.
                        ' That nested call parses the number and succeeds. Moving the caret to the
                        ' end keeps typing in place.
                        High.Text = LastHeight
                        High.Select(High.Text.Length, 0)
                    End If
            End Select

        End Try
        ' This runs whether or not the parse succeeded, so any edit to High invalidates the shown
        ' results.
        Me.CalculationSheetToolStripMenuItem.Enabled = False
        Me.SpectrumToolStripMenuItem.Enabled = False
        Label1.Text = "C= "
        Label2.Text = "I= "
        Label3.Text = "T= "
        Rw.Text = "Rw= "
        ZoneFactor.Text = "Z= "
        Seismic.Text = "S= "
    End Sub
    ''' <summary>
    ''' A new importance factor changes both C and I*, so the results are cleared.
    ''' </summary>
    Private Sub Importance_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Importance.SelectedIndexChanged
        Me.CalculationSheetToolStripMenuItem.Enabled = False
        Me.SpectrumToolStripMenuItem.Enabled = False
        Label1.Text = "C= "
        Label2.Text = "I= "
        Label3.Text = "T= "
        Rw.Text = "Rw= "
        ZoneFactor.Text = "Z= "
        Seismic.Text = "S= "
    End Sub

    ''' <summary>
    ''' The ground type sets Tzero, Ts and S, so a change invalidates the results and the exports.
    ''' </summary>
    Private Sub Gtype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gtype.SelectedIndexChanged
        Me.CalculationSheetToolStripMenuItem.Enabled = False
        Me.SpectrumToolStripMenuItem.Enabled = False
        Label1.Text = "C= "
        Label2.Text = "I= "
        Label3.Text = "T= "
        Rw.Text = "Rw= "
        ZoneFactor.Text = "Z= "
        Seismic.Text = "S= "
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The checkbox switches the 1.25 period factor, and checking it from
    ''' Stype_SelectedIndexChanged also lands here.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Me.CalculationSheetToolStripMenuItem.Enabled = False
        Me.SpectrumToolStripMenuItem.Enabled = False
        Label1.Text = "C= "
        Label2.Text = "I= "
        Label3.Text = "T= "
        Rw.Text = "Rw= "
        ZoneFactor.Text = "Z= "
        Seismic.Text = "S= "
    End Sub

    ''' <summary>
    ''' ShowDialog opens the About box modally, blocking input to this form until it closes.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub

    Private Sub GroupBox8_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox8.Enter

    End Sub
End Class
