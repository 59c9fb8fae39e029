' Builds and extends a per-device Excel workbook named "Device, SerialNumber.xls" inside
' ExcelFilepath. MakeNewExcelFile must run first: it copies template.xls from the executable's
' folder, writes SerialNumber into B3 and renames the first sheet. SaveToExcelFile then reopens
' that same file and appends one sheet holding the SaveVector table, formatted by fixed column
' positions. Both build the path by plain concatenation, so ExcelFilepath must end with a
' separator, e.g. "C:\Data\" with Device "Dev" and SerialNumber "123" gives "C:\Data\Dev,
' 123.xls".
Imports System.Math
Imports System.Threading.Thread
Imports DevComponents
Imports DevComponents.DotNetBar
Imports DevComponents.Instrumentation
Imports System.Data.OleDb
Imports System.IO


Partial Public Class D4015
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the template exists and the copy, edit and write all succeed; any
    ''' exception is logged when logging is on and yields False.
    ''' </summary>
    Private Function MakeNewExcelFile() As Boolean
        Try
            ' Keeps the path up to the last backslash or slash, which is the folder holding the executable.
            Dim ExecutableFolder As String = System.Reflection.Assembly.GetExecutingAssembly().Location.Remove(System.Reflection.Assembly.GetExecutingAssembly().Location.LastIndexOfAny("\/"))
            ' With no template the method returns False before creating any folder.
            If System.IO.File.Exists(ExecutableFolder & "\" & "template.xls") Then

                If Not My.Computer.FileSystem.DirectoryExists(ExcelFilepath) Then
                    IO.Directory.CreateDirectory(ExcelFilepath)
                End If

                ' CopyFile without an overwrite argument throws if the workbook already exists, so
                ' a second call for the same device and serial number ends in the Catch and
                ' returns False.
                My.Computer.FileSystem.CopyFile(ExecutableFolder & "\" & "template.xls", ExcelFilepath & Device & ", " & SerialNumber & ".xls")

                Dim SaveExcelFile As New SmartXLS.WorkBook
                SaveExcelFile.read(ExcelFilepath & Device & ", " & SerialNumber & ".xls")
                SaveExcelFile.Sheet = 0
                SaveExcelFile.setText("B3", SerialNumber)
                SaveExcelFile.setColWidthAutoSize(1, True)
                ' The first sheet name pairs the serial number with today's date as day,
                ' abbreviated month and four-digit year.
                SaveExcelFile.setSheetName(0, SerialNumber & ", " & Date.Today.ToString("dd-MMM-yyyy"))
                SaveExcelFile.write(ExcelFilepath & Device & ", " & SerialNumber & ".xls")

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            If logging Then
                Dim ExceptionMessage As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                MyLog.WriteLog("From 'MakeNewExcelFile': " & ExceptionMessage, LoggingService.LogPriority.Error)
            End If
            Return False
        End Try
    End Function

    Private Function SaveToExcelFile() As Boolean
        Try
            ' A missing workbook returns False without creating one.
            If System.IO.File.Exists(ExcelFilepath & Device & ", " & SerialNumber & ".xls") Then

                Dim SaveExcelFile As New SmartXLS.WorkBook

                SaveExcelFile.read(ExcelFilepath & Device & ", " & SerialNumber & ".xls")
                ' Sheet names carry the time only to the minute on a 12-hour clock with AM/PM, so
                ' a second save within the same minute hits the warning branch, which writes
                ' nothing yet still returns True.
                If Not SaveExcelFile.getSheetName(SaveExcelFile.NumSheets - 1).Equals(Date.Now.ToString("dd-MMM-yyyy hh-mmtt")) Then
                    ' The new sheet goes after the last existing one and is made active so the
                    ' import and styling below target it.
                    SaveExcelFile.insertSheets(SaveExcelFile.NumSheets, 1)
                    SaveExcelFile.Sheet = SaveExcelFile.NumSheets - 1
                    SaveExcelFile.setSheetName(SaveExcelFile.Sheet, Date.Now.ToString("dd-MMM-yyyy hh-mmtt"))
                    SaveExcelFile.ImportDataTable(SaveVector, True, 1, 1, -1, SaveVector.Columns.Count)
                    '
                    For Col = 1 To SaveExcelFile.LastCol
                        SaveExcelFile.setColWidthAutoSize(Col, True)
                    Next
                    '
                    Dim rs As SmartXLS.RangeStyle
                    rs = SaveExcelFile.getRangeStyle()
                    rs.HorizontalAlignment = 2
                    ' The top row gets its own alignment, while the number formats below start at
                    ' row 2.
                    SaveExcelFile.setRangeStyle(rs, 1, 1, 1, SaveExcelFile.LastCol)
                    '
                    rs.CustomFormat = "hh:mm:ss"
                    ' Formats are tied to fixed column numbers (1, 2 to 6, 7, 8 to 12, 13 to 14),
                    ' so SaveVector's column order must match them.
                    SaveExcelFile.setRangeStyle(rs, 2, 1, SaveExcelFile.LastRow, 1)
                    '
                    rs.CustomFormat = "#0.0##"
                    SaveExcelFile.setRangeStyle(rs, 2, 2, SaveExcelFile.LastRow, 6)
                    '
                    rs.CustomFormat = "0.000#"
                    SaveExcelFile.setRangeStyle(rs, 2, 7, SaveExcelFile.LastRow, 7)
                    '
                    rs.CustomFormat = "####0"
                    SaveExcelFile.setRangeStyle(rs, 2, 8, SaveExcelFile.LastRow, 12)
                    '
                    rs.CustomFormat = "##0.0"
                    SaveExcelFile.setRangeStyle(rs, 2, 13, SaveExcelFile.LastRow, 14)
                    '
                    SaveExcelFile.write(ExcelFilepath & Device & ", " & SerialNumber & ".xls")
                Else
                    MessageBox.Show("There already exists a worksheet with the name " & Date.Now.ToString("dd-MMM-yyyy hh-mmtt") & " in this workbook.", "Warning", MessageBoxButtons.OK)
                End If
                Return True
            Else
                Return False
            End If
        Catch ex As IO.IOException
            ' The low 16 bits of the HRESULT hold the Win32 error; 32 and 33 are the sharing and
            ' lock violations raised when another program has the file open.
            Dim ErrorCode As Integer = Runtime.InteropServices.Marshal.GetHRForException(ex) And 65535

            If ErrorCode = 32 OrElse ErrorCode = 33 Then
                MessageBox.Show("File exists.but is open or locked.  Could not save V-I curves to workbook.", "Warning", MessageBoxButtons.OK)
            End If
            ' Other I/O errors return False with no message.
            Return False
        Catch ex As Exception
            Dim HResult As Integer = Runtime.InteropServices.Marshal.GetHRForException(ex)
            MessageBox.Show("File exists but couldn't write to it.  Error code " & HResult.ToString, "Warning", MessageBoxButtons.OK)
            If logging Then
                Dim ExceptionMessage As String = String.Format("{0}; Inner Ex: {1}; Stack Trace: {2}", ex.Message, ex.InnerException, ex.StackTrace)
                MyLog.WriteLog("From 'SaveToExcelFile': " & ExceptionMessage, LoggingService.LogPriority.Error)
            End If
            Return False
        End Try
    End Function
    '
    '

    '

End Class
