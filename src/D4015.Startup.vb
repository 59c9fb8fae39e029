' Starts one demo-board window and brings its board to a running state. The constructors store the
' device and keep the form font in step with the system icon-title font. Load opens the device,
' splits the form's Name into device and serial number, then calls Reload. Reload waits for board
' power, restarts the board, makes sure the board's workbook exists and reads its debug and
' logging flags. It then caches the gauge indicators, configures the system and enables Timer1.
' Each method catches its own exceptions and logs them only when logging is on.
Imports DevComponents.Instrumentation
Imports System.IO
Imports WinUSBAccess.WinUSBAccess.WinUsbDevice
Imports System.Reflection
Imports System.Threading
Imports Microsoft.Win32

Partial Public Class D4015
    Inherits System.Windows.Forms.Form

#Region "Constants"
    Private Const hoursperday As Decimal = 24
    Private Const minutesperhour As Decimal = 60
    Private Const secondsperminute As Decimal = 60
    ''' <summary>
    ''' Equals hoursperday × minutesperhour × secondsperminute, 24 × 60 × 60 = 86400.
    ''' </summary>
    Private Const secondsperday As Decimal = 86400
    ''' <summary>
    ''' Equals hoursperday × minutesperhour, 24 × 60 = 1440.
    ''' </summary>
    Private Const minutesperday As Decimal = 1440
#End Region

#Region "Constructors"
    Public Sub New(PassedDevice As devInfo)
        ' Runs the parameterless constructor first so the form's components exist before the
        ' device is stored.
        MyClass.New()
        Try
            CurrentDevice = PassedDevice
            ' The event is raised only for changes the user makes after the form is built.
            AddHandler SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChangesEventHandler
        Catch ex As Exception
            If logging = True Then
                Dim innerMessage As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                MyLog.WriteLog("From 'New'(PassedDevice): " & innerMessage, LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Behaves like the one-argument constructor, apart from the source text it logs.
    ''' </summary>
    Public Sub New(PassedDevice As devInfo, PassedClientPipename As String)
        MyClass.New()
        Try
            CurrentDevice = PassedDevice
            AddHandler SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChangesEventHandler
        Catch ex As Exception
            If logging = True Then
                Dim innerMessage As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                MyLog.WriteLog("From 'New'(PassedDevice,PassedClientPipename): " & innerMessage, LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub
    Private Sub SystemEvents_UserPreferenceChangesEventHandler(ByVal sender As Object, ByVal e As UserPreferenceChangedEventArgs)
        If e.Category = UserPreferenceCategory.Window Then
            ' Only Window-category changes reassign the font; other categories leave it as it is.
            Font = SystemFonts.IconTitleFont
        End If
    End Sub
#End Region

#Region "Form Events"
    Private Sub D4015_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' BoardError is the inverse of StartDevice's result.
            BoardError = Not StartDevice(CurrentDevice, 500)
            ' Splits at the first comma only, for example Name "ABC,123" gives index 3, Device
            ' "ABC" and a serial length of 7 − 4 = 3, so "123".
            If Not String.IsNullOrEmpty(Me.Name) And (Not Me.Name.IndexOf(",") = -1) Then
                Device = Me.Name.Substring(0, Me.Name.IndexOf(","))
                SerialNumber = Me.Name.Substring(Me.Name.IndexOf(",") + 1, Me.Name.Length - (Me.Name.IndexOf(",") + 1))
                Me.Text = Me.Text & " -- Version " & Assembly.GetExecutingAssembly.GetName.Version.ToString
            Else
                ' Without a comma the form closes before Reload, so no board traffic or timer
                ' starts.
                BoardError = True
                MessageBox.Show("Could not indentify demo board!", "Startup error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            Reload()
        Catch ex As Exception
            If logging = True Then
                Dim innerMessage As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                MyLog.WriteLog("From 'D4015_Load': " & innerMessage, LoggingService.LogPriority.Error)
            End If
        End Try
    End Sub
    Private Sub Reload()
        Try
            cmdQSView.Select()

            Dim IntVccReading As String = TransceiveViaBulkTransfer("fZ")
            ' Takes the last four characters of the reply as a hex count, for example "03FF" gives
            ' 1023; a reply shorter than four characters throws into the Catch below.
            IntVccReading = IntVccReading.Substring(IntVccReading.Length - 4, 4)
            If Convert.ToUInt16(IntVccReading, 16) < MinimumValidINT_VCC Then
                BoardError = True
                ' Converts the count to volts as count / 1024 × 5, so 1023 shows about 4.995 V.
                MessageBox.Show("DC2039A demo board, " & SerialNumber & ", does not have any input voltage!  INTVcc = " & ((Convert.ToUInt16(IntVccReading, 16) / 1024) * 5).ToString & "V.  Please apply at least 5V to either Vin or V(BAT).", "DC2039 board not powered!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Polls with no time limit until the reading reaches MinimumValidINT_VCC; DoEvents
                ' keeps the window responsive meanwhile.
                While Convert.ToUInt16(IntVccReading, 16) < MinimumValidINT_VCC
                    IntVccReading = Strings.Right(TransceiveViaBulkTransfer("fZ"), 4)
                    Application.DoEvents()
                End While
                BoardError = False
            End If

            SendViaBulkTransfer("F")

            ' This waits up to 10 s for the board to answer "Restart" after the "F" command. It
            ' sleeps 20 ms per poll and blocks the UI thread meanwhile; no answer ends Reload.
            Dim RestartDeadline As Date = Date.Now.AddSeconds(10)
            While Not TransceiveViaBulkTransfer("Z").Equals("Restart")
                If Date.Now > RestartDeadline Then Throw New TimeoutException("The board did not answer ""Restart"".")
                Thread.Sleep(20)
            End While

            ' The workbook name joins Device and SerialNumber with ", " (comma and space), unlike
            ' the comma-only form Name.
            If Not IO.File.Exists(ExcelFilepath & Device & ", " & SerialNumber & ".xls") Then
                If Not MakeNewExcelFile() Then
                    MessageBox.Show("Could not create Excel workbook for demo board serial number: " & SerialNumber, "Warning", MessageBoxButtons.OK)
                    BoardError = True
                    Me.Close()
                    Exit Sub
                End If

                ' Both branches load the saved configuration; a missing workbook is first created,
                ' and if that fails the form closes.
                LoadSavedConfiguration(False)
            Else
                LoadSavedConfiguration(False)
            End If

            Dim showDebugTab As Boolean = False
            ' If the cell text does not parse as a Boolean, the eighth tab keeps its current
            ' visibility and dummy values are not set.
            If Boolean.TryParse(ReadExcelCellString(6, 1, 0), showDebugTab) = True Then
                If showDebugTab = True Then
                    superTabControl2.Tabs(7).Visible = True
                    InitDummyValues()
                Else
                    superTabControl2.Tabs(7).Visible = False
                End If
            End If

            Dim enableLogging As Boolean = False
            ' An unparseable cell leaves logging and MyLog unchanged.
            If Boolean.TryParse(ReadExcelCellString(5, 1, 0), enableLogging) = True Then
                If enableLogging = True Then
                    ' The log is created in the workbook folder under "Device,Serial".
                    MyLog = New LoggingService(ExcelFilepath, Device & "," & SerialNumber)
                    MyLog.WriteLog("OBDEREN4015, " & SerialNumber & " GUI started", LoggingService.LogPriority.Debug)
                    logging = True
                Else
                    MyLog = Nothing
                    logging = False
                End If
            End If

            ' Caches each dashboard gauge's item named "NumericIndicator1" in a field.
            DigitalVBATVoltage = DashboardDigVBATGauge.GaugeItems.Item("NumericIndicator1")
            DigitalChargeCurrent = DashboardIBATGauge.GaugeItems.Item("NumericIndicator1")
            DigitalVINVoltage = DashboardDigVINGauge.GaugeItems.Item("NumericIndicator1")
            DigitalInputCurrent = DashboardIINGauge.GaugeItems.Item("NumericIndicator1")
            DigitalVsysVoltage = DashboardDigVSYSGauge.GaugeItems.Item("NumericIndicator1")
            DigitalSYSCurrent = DashboardISYSGauge.GaugeItems.Item("NumericIndicator1")

            ConfigureSystem()

            ' The timer is enabled only after every step above succeeds, so any exception leaves
            ' it off.
            Timer1.Enabled = True
            If logging = True Then
                MyLog.WriteLog("OBDEREN4015, " & SerialNumber & " 'Reload' completed successfully.", LoggingService.LogPriority.Debug)
            End If
        Catch ex As Exception
            If logging = True Then
                Dim innerMessage As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                MyLog.WriteLog("From 'Reload': " & innerMessage, LoggingService.LogPriority.Error)
            End If
            ' The message box appears whether or not logging is on, and it includes the timeout
            ' raised by the restart wait.
            MessageBox.Show("Could not start demo board " & SerialNumber & ": " & ex.Message, "Startup error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

End Class
