''' <summary>
''' The setting text boxes: typed values and keys reach the board's registers, on the
''' default board (Li-ion, 3 cells, Rich 4 mOhm).
''' </summary>
Public Class SettingBoxTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseWindows()
    End Sub

    Private Shared Function Box(ByVal Board As D4015, ByVal Name As String) As TextBox
        Return Eval(Function() CType(Board.Controls.Find(Name, True).Single, TextBox))
    End Function

    Private Shared Function Text(ByVal Board As D4015, ByVal Name As String) As String
        Return Eval(Function() Box(Board, Name).Text)
    End Function

    ' Pack volts (code/80 + 3.8125) x 3; amperes (code + 1) x 0.25; hours of seconds; region 3 in
    ' bits 5..9 of 26 (7BEF, the others kept); VBAT limit per cell in ADC counts; a QCOUNT limit
    <Theory>
    <InlineData("TargetVfloatDecimalTextBox", "12.3", "1B", &H17, "TargetVfloatHexTextBox", "17", "12.300")>
    <InlineData("TargetIChargeDecimalTextBox", "2", "1A", 7, "TargetIChargeHexTextBox", "07", "2.000")>
    <InlineData("MaxChargeTimeTextBox", "2", "1E", &H1C20, "MaxChargeTimeHexTextBox", "1C20", "2.0")>
    <InlineData("VfloatJeita3DecimalTextBox", "12", "26", &H79EF, "VfloatJeita3HexTextBox", "0F", "12.000")>
    <InlineData("VbatHiAlertLimitDecimalTextBox", "4.2", "02", &H5555, "VbatHiAlertLimitHexTextBox", "5555", "4.2000")>
    <InlineData("Q100LimitDecimalTextBox", "40000", "11", &H9C40, "Q100LimitHexTextBox", "9C40", "40000")>
    Public Sub ATypedSettingIsWrittenToItsRegister(ByVal Name As String, ByVal Typed As String, ByVal Address As String, ByVal Code As Integer, ByVal HexName As String, ByVal Hex As String, ByVal Shown As String)
        Dim Board As D4015 = OpenBoard()
        Type(Box(Board, Name), Typed)
        Assert.Equal(Code, CInt(Register(Board, Address)))
        Assert.Equal(Hex, Text(Board, HexName))
        Assert.Equal(Shown, Text(Board, Name))
    End Sub

    <Fact>
    Public Sub TheSenseResistorRescalesTheChargeCurrent()
        Dim Board As D4015 = OpenBoard()
        ' ICHARGE_TARGET 1F is 32 mV across the resistor: 8 A with 4 mOhm, 4 A with 8 mOhm
        Assert.Equal("8.000", Eval(Function() Board.TargetIChargeDecimalTextBox.Text))
        Type(Board.RichargeTextBox, "8")
        Assert.Equal("8.0", Eval(Function() Board.RichargeTextBox.Text))
        Assert.Equal("4.000", Eval(Function() Board.TargetIChargeDecimalTextBox.Text))
        Assert.Equal("1F", Eval(Function() Board.TargetIChargeHexTextBox.Text))
        Assert.Equal(&H1FUS, Register(Board, "1A"))
    End Sub

    <Fact>
    Public Sub TheStateOfChargeSetsTheCountBetweenTheMarks()
        Dim Board As D4015 = OpenBoard()
        Type(Board.Q100DecimalTextBox, "41000")
        Type(Board.Q0DecimalTextBox, "1000")
        Type(Board.QPercentTextBox, "25")
        Assert.Equal(11000US, Register(Board, "13"))
        Assert.Equal("25.0", Eval(Function() Board.QPercentTextBox.Text))
        ' A poll pass leaves a mark that is being typed; Enter commits it and the percentage follows
        Run(Sub()
                Board.superTabControlPanel18.Enabled = True
                Board.superTabControl2.SelectedTabIndex = 5
                Board.Q0DecimalTextBox.Focus()
                Board.Q0DecimalTextBox.Text = "2000"
            End Sub)
        Invoke(Board, "UpdateCouloumbCounter", Register(Board, "13"))
        Assert.Equal("2000", Eval(Function() Board.Q0DecimalTextBox.Text))
        Raise(Board.Q0DecimalTextBox, "KeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal("23.1", Eval(Function() Board.QPercentTextBox.Text))
    End Sub

    <Fact>
    Public Sub ArrowKeysStepTheSetting()
        Dim Board As D4015 = OpenBoard()
        ' A time steps 36 s (0.01 h) a key; PageDown takes ten codes off the charge voltage
        Type(Board.MaxChargeTimeTextBox, "8", Keys.Up)
        Assert.Equal(&H70A4US, Register(Board, "1E"))
        Assert.Equal("8.01", Eval(Function() Board.MaxChargeTimeTextBox.Text))
        Type(Board.TargetVfloatDecimalTextBox, "12.6", Keys.PageDown)
        Assert.Equal(&H15US, Register(Board, "1B"))
        Assert.Equal("15", Eval(Function() Board.TargetVfloatHexTextBox.Text))
    End Sub

    <Fact>
    Public Sub ValuesAreClampedToTheRangeEnds()
        Dim Board As D4015 = OpenBoard()
        Type(Board.MaxChargeTimeTextBox, "1", Keys.End)
        Assert.Equal(&HFFFFUS, Register(Board, "1E"))
        Type(Board.TargetIChargeDecimalTextBox, "5", Keys.Home)
        Assert.Equal(0US, Register(Board, "1A"))
        Assert.Equal("0.250", Eval(Function() Board.TargetIChargeDecimalTextBox.Text))
        ' 9 V a cell is past the VBAT limits' 4.5 V
        Type(Board.VbatHiAlertLimitDecimalTextBox, "9")
        Assert.Equal(&H5B6DUS, Register(Board, "02"))
        Assert.Equal("4.5000", Eval(Function() Board.VbatHiAlertLimitDecimalTextBox.Text))
        ' 35 V, VIN's limit, falls exactly on code 52F6
        Type(Board.VinHiAlertLimitDecimalTextBox, "40")
        Assert.Equal(&H52F6US, Register(Board, "04"))
        Assert.Equal("35.000", Eval(Function() Board.VinHiAlertLimitDecimalTextBox.Text))
    End Sub

    <Fact>
    Public Sub UnparsableTextRevertsToTheLastValueOnLeave()
        Dim Board As D4015 = OpenBoard()
        Type(Board.TargetIChargeDecimalTextBox, "2")
        Run(Sub() Board.TargetIChargeDecimalTextBox.Text = ".")
        Raise(Board.TargetIChargeDecimalTextBox, "Leave", EventArgs.Empty)
        Assert.Equal("2.000", Eval(Function() Board.TargetIChargeDecimalTextBox.Text))
        Assert.Equal(7US, Register(Board, "1A"))
    End Sub

End Class
