''' <summary>
''' Tests drive a real, shown Form1 through its own controls: inputs are set by combo index, item
''' text or typed text, BtnCalc is clicked, and the six result labels and two save-menu flags are
''' read back. The save tests answer the real save dialog instead of stubbing it. OnNextForm starts
''' a Tick timer before the click that opens the dialog, so the callback runs while that dialog is
''' up and can press its buttons. SavedLines first cancels a save and then saves to a unique temp
''' file, reads it back and deletes it. Each test closes its form so later tests see a clean list of
''' open forms.
''' </summary>
Public Class Form1Tests

    ' A shown Form1, made as the program makes it, with the inputs chosen from its combo items.
    Private Shared Function Entered(ByVal soil As Integer, ByVal system As Integer, ByVal a As String, ByVal i As String, ByVal r As String, ByVal height As String, Optional ByVal f As Form1 = Nothing) As Form1
        ' Passing f lets a test check a freshly shown form before any input is set and then fill
        ' in that same form.
        If f Is Nothing Then f = Shown()
        f.Gtype.SelectedIndex = soil
        f.Stype.SelectedIndex = system
        ' These three are picked by item text, so the strings must match the combo items exactly,
        ' such as "0.35" rather than ".35".
        f.Acceleration.SelectedItem = a
        f.Importance.SelectedItem = i
        f.Behavior.SelectedItem = r
        f.High.Text = height
        Return f
    End Function

    Private Shared Function Shown() As Form1
        ' Showing the form runs its Load handler, which may fill the combos, before any input is
        ' set.
        Shown = New Form1
        Shown.Show()
    End Function

    Private Shared Function Results(ByVal f As Form1) As String()
        ' The order here is the order the assertion arrays use: coefficient, I*, period, zone, Rw,
        ' S.
        Return {f.Label1.Text, f.Label2.Text, f.Label3.Text, f.ZoneFactor.Text, f.Rw.Text, f.Seismic.Text}
    End Function

    Private Shared Function Saving(ByVal f As Form1) As Boolean()
        Return {f.CalculationSheetToolStripMenuItem.Enabled, f.SpectrumToolStripMenuItem.Enabled}
    End Function

    ' Runs act on the next form that opens, from a timer started before the click that shows it.
    Private Shared Sub OnNextForm(ByVal act As Action(Of Form))
        ' The count is taken before the click, so only a form opened after this call triggers act,
        ' and the newest entry is taken as that form.
        Dim before = Application.OpenForms.Count
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               If Application.OpenForms.Count > before Then
                                   ' The timer stops before act runs, so a later tick cannot run
                                   ' act again while it is clicking the dialog shut.
                                   t.Stop()
                                   act(Application.OpenForms(Application.OpenForms.Count - 1))
                               End If
                           End Sub
        t.Start()
    End Sub

    Private Shared Function Descendants(ByVal c As Control) As IEnumerable(Of Control)
        ' Recursive flatten: each control comes before its own children, so nested boxes are found
        ' at any depth.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    ' Answers f's next save dialog: types path in its file-name box, then saves or cancels.
    Private Shared Sub AnswerSave(ByVal f As Form1, ByVal path As String, ByVal save As Boolean)
        OnNextForm(Sub(d)
                       ' The file-name box is taken to be the combo whose text equals the dialog's
                       ' current FileName; First throws if no combo matches.
                       Descendants(d).OfType(Of ComboBox).First(Function(c) c.Text = f.SaveFileDialog1.FileName).Text = path
                       CType(If(save, d.AcceptButton, d.CancelButton), Button).PerformClick()
                   End Sub)
    End Sub

    Private Shared Function SavedLines(ByVal f As Form1, ByVal item As ToolStripMenuItem) As String()
        ' A GUID name keeps parallel or repeated runs from sharing a file.
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString & ".txt")
        AnswerSave(f, file, False)
        item.PerformClick()
        ' A cancelled save must write nothing, either at the typed path or at the name the dialog
        ' held.
        Assert.False(IO.File.Exists(file) OrElse IO.File.Exists(f.SaveFileDialog1.FileName))
        AnswerSave(f, file, True)
        item.PerformClick()
        SavedLines = IO.File.ReadAllLines(file)
        IO.File.Delete(file)
    End Function

    <Fact>
    Public Sub CalculateShowsTheCoefficientAndUbcParameters()
        Dim f = Entered(0, 0, "0.35", "1", "7", "16")
        f.BtnCalc.PerformClick()
        ' Worked: T = 0.08 × 16^0.75 = 0.08 × 8 = 0.64. Then B = 2.5 × (0.4/0.64)^(2/3) = 1.8275,
        ' and C = 0.35 × 1.8275 × 1 / 7 = 0.0913.
        Assert.Equal({"C= 0.0913", "I= 1.0857", "T= 0.64", "Z= 0.35", "Rw= 7", "S= 1"}, Results(f))
        f.Close()
    End Sub

    <Theory>
    <InlineData(0, 0, "0.2", "1", "4", "", False, "C= 0.05", "T= 0")>
    <InlineData(3, 1, "0.25", "1.2", "5", "4", False, "C= 0.195", "T= 0.1979")>
    <InlineData(0, 0, "0.35", "1", "7", "16", True, "C= 0.0787", "T= 0.8")>
    <InlineData(3, 2, "0.3", "1.4", "4", "1", True, "C= 0.1815", "T= 0.0625")>
    Public Sub CalculateFollowsEachBranchOfThePeriodAndSoil(ByVal soil As Integer, ByVal system As Integer, ByVal a As String, ByVal i As String, ByVal r As String, ByVal height As String, ByVal longer As Boolean, ByVal c As String, ByVal t As String)
        ' The cases cover an empty height, which gives T= 0, and the longer-period box, which
        ' scales T by 1.25, over different soils and systems.
        Dim f = Entered(soil, system, a, i, r, height)
        f.CheckBox1.Checked = longer
        f.BtnCalc.PerformClick()
        Assert.Equal(c, f.Label1.Text)
        Assert.Equal(t, f.Label3.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub CalculationSheetSavesTheSheetForTheInputs()
        Dim f = Entered(0, 0, "0.35", "1", "7", "16")
        f.BtnCalc.PerformClick()
        Dim sheet = SavedLines(f, f.CalculationSheetToolStripMenuItem)
        For Each line In {"A= 0.35", "I= 1", "R= 7", "H= 16 m", "Type of Ground =  1  =>", "T0 = 0.1", "Ts = 0.4", "S = 1.5",
                          "T = 0.08 x H ^ 0.75 = 0.08 x  16 ^ 0.75 = 0.64",
                          "Ts < T   => B = (S + 1) x ( Ts / T ) ^ ( 2/3 ) = ( 1.5 + 1 ) x ( 0.4 / 0.64 ) ^ ( 2/3 ) = 1.8275",
                          "C = A B I / R = 0.35 x 1.8275 x 1 /  7 = 0.0913",
                          "I* = BI T ^ (2/3) / 1.25 = 1.8275 x 1 x 0.64 ^ (2/3) / 1.25 = 1.0857"}
            Assert.Contains(line, sheet)
        Next
        ' Checking the box gives T = 1.25 × 0.64 = 0.8, so B = 2.5 × (0.4/0.8)^(2/3) = 1.5749 and
        ' C = 0.35 × 1.5749 / 7 = 0.0787.
        f.CheckBox1.Checked = True
        f.BtnCalc.PerformClick()
        Dim shown = Results(f)
        sheet = SavedLines(f, f.CalculationSheetToolStripMenuItem)
        Assert.Contains("T = 1.25 x 0.08 x H ^ 0.75 = 1.25 x 0.08 x  16 ^ 0.75 = 0.8", sheet)
        Assert.Contains("C = A B I / R = 0.35 x 1.5749 x 1 /  7 = 0.0787", sheet)
        ' Saving must leave the displayed results unchanged.
        Assert.Equal(shown, Results(f))
        f.Close()
    End Sub

    <Fact>
    Public Sub SpectrumSavesTheFactorForEachPeriod()
        Dim f = Entered(1, 1, "0.3", "1", "7", "10")
        f.CheckBox1.Checked = True
        f.BtnCalc.PerformClick()
        Dim shown = Results(f)
        ' Each line is split on spaces and tabs, and Val turns each piece into a number, giving
        ' one period and one factor per row.
        Dim rows = SavedLines(f, f.SpectrumToolStripMenuItem).Select(Function(l) l.Split({" "c, vbTab(0)}, StringSplitOptions.RemoveEmptyEntries).Select(AddressOf Val).ToArray).ToArray
        ' 101 rows means periods from 0 to 5 in steps of 0.05, so row 20 is T = 1 and row 100 is T
        ' = 5.
        Assert.Equal(101, rows.Length)
        Assert.Equal({0, 1}, rows(0))
        Assert.Equal({0.05, 1.75}, rows(1))
        Assert.Equal({0.1, 2.5}, rows(2))
        Assert.Equal({0.5, 2.5}, rows(10))
        Assert.Equal({1, 1.5749}, rows(20))
        Assert.Equal({5, 0.5386}, rows(100))
        Assert.Equal(shown, Results(f))
        f.Close()
    End Sub

    <Fact>
    Public Sub AnInputChangeClearsTheResultAndTurnsSavingOff()
        Dim f = Shown()
        Assert.Equal({False, False}, Saving(f))
        Entered(0, 0, "0.35", "1", "7", "16", f)
        ' After each single change, the results must be blanked and saving switched off, until the
        ' next calculation turns it back on.
        For Each change As Action In {Sub() f.Gtype.SelectedIndex = 1, Sub() f.Stype.SelectedIndex = 1, Sub() f.Acceleration.SelectedIndex = 0,
                                      Sub() f.Importance.SelectedIndex = 0, Sub() f.Behavior.SelectedIndex = 0, Sub() f.CheckBox1.Checked = True, Sub() f.High.Text = "20"}
            f.BtnCalc.PerformClick()
            Assert.Equal({True, True}, Saving(f))
            change()
            Assert.Equal({"C= ", "I= ", "T= ", "Z= ", "Rw= ", "S= "}, Results(f))
            Assert.Equal({False, False}, Saving(f))
        Next
        f.CheckBox1.Checked = False
        ' Choosing system index 2 forces the longer-period box back on, even though it was just
        ' unchecked.
        f.Stype.SelectedIndex = 2
        Assert.True(f.CheckBox1.Checked)
        f.Close()
    End Sub

    <Fact>
    Public Sub HeightEntryKeepsTheLastNumber()
        Dim f = Shown()
        ' Non-numeric text is cleared, while partial numbers such as "0." and "." are kept; "12a"
        ' falls back to the last valid text.
        f.High.Text = "x"
        Assert.Equal("", f.High.Text)
        For Each typed In {"0", "0.", ".", "12"}
            f.High.Text = typed
            Assert.Equal(typed, f.High.Text)
        Next
        f.High.Text = "12a"
        Assert.Equal("12", f.High.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub CloseClosesTheForm()
        Dim f = Shown()
        f.CloseToolStripMenuItem.PerformClick()
        Assert.DoesNotContain(f, Application.OpenForms.Cast(Of Form))
    End Sub

    <Fact>
    Public Sub AboutShowsTitleVersionAndDescriptionUntilOk()
        Dim f = Shown()
        Dim seen As String() = Nothing
        ' The callback is set up before the click. It records the title, then the labels in their
        ' Controls order, and presses OK; the assertions expect all of this to be done by the time
        ' the click returns.
        OnNextForm(Sub(d)
                       seen = {d.Text}.Concat(d.Controls.OfType(Of Label).Select(Function(l) l.Text)).ToArray
                       CType(d.AcceptButton, Button).PerformClick()
                   End Sub)
        f.AboutToolStripMenuItem.PerformClick()
        Assert.Equal({"About Earthquake factor based on 2800 code", "Earthquake factor based on 2800 code", "Version 1.0.0.0",
                      "Computes the base-shear coefficient of the 2800 code and the equivalent UBC 94 parameters, and saves a calculation sheet or a spectrum file."}, seen)
        Assert.Empty(Application.OpenForms.OfType(Of AboutBox1))
        Assert.True(f.Visible)
        f.Close()
    End Sub

End Class
