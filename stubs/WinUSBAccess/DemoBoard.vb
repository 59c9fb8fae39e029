' Stands in for the DC2039A demo board behind the WinUSB access library (a device, not rebuilt:
' a plain simulation). Registers, serial, INTVcc and e-pot come from a text board file.
Namespace WinUSBAccess

    Friend Class DemoBoard
        ' One board per board file path, so a second open in the process sees the same board.
        Private Shared ReadOnly Boards As New Dictionary(Of String, DemoBoard)

        Private ReadOnly FilePath As String
        Private ReadOnly Regs(255) As UShort
        Private IntVcc As UShort
        Private ReadOnly EPotOhms, EPotTaps, NtcBiasOhms As Double
        Private Restarted As Boolean

        ' DC2039A_BOARD_FILE if set, else "DC2039A board.txt" beside this dll.
        Shared Function BoardFile() As String
            Dim FileName As String = Environment.GetEnvironmentVariable("DC2039A_BOARD_FILE")
            If String.IsNullOrEmpty(FileName) Then
                FileName = Path.Combine(Path.GetDirectoryName(GetType(DemoBoard).Assembly.Location), "DC2039A board.txt")
            End If
            Return Path.GetFullPath(FileName)
        End Function

        ' The KEY=VALUE lines of a board file ("#" starts a comment); Nothing when it cannot be read.
        Shared Function ReadFile(FileName As String) As Dictionary(Of String, String)
            Dim Lines As String()
            Try
                Lines = File.ReadAllLines(FileName)
            Catch ex As Exception
                Return Nothing
            End Try
            Dim Keys As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each Line As String In Lines
                If Line.Contains("#") Then Line = Line.Substring(0, Line.IndexOf("#"c))
                Dim i As Integer = Line.IndexOf("="c)
                If i > 0 Then Keys(Line.Substring(0, i).Trim()) = Line.Substring(i + 1).Trim()
            Next
            Return Keys
        End Function

        ' The board of this file, loaded at its first open; Nothing when the file cannot be read.
        Shared Function Open(FileName As String) As DemoBoard
            SyncLock Boards
                If Not Boards.ContainsKey(FileName) Then
                    Dim Keys = ReadFile(FileName)
                    If Keys Is Nothing Then Return Nothing
                    Try
                        Boards(FileName) = New DemoBoard(FileName, Keys)
                    Catch ex As Exception
                        Return Nothing
                    End Try
                End If
                Return Boards(FileName)
            End SyncLock
        End Function

        Private Sub New(FileName As String, Keys As Dictionary(Of String, String))
            FilePath = FileName
            IntVcc = Convert.ToUInt16(Keys("INTVcc"), 16)
            EPotOhms = Double.Parse(Keys("EPotOhms"), CultureInfo.InvariantCulture)
            EPotTaps = Double.Parse(Keys("EPotTaps"), CultureInfo.InvariantCulture)
            NtcBiasOhms = Double.Parse(Keys("NTCBiasOhms"), CultureInfo.InvariantCulture)
            For Each Pair In Keys
                If Pair.Key.Length = 2 Then Regs(Convert.ToByte(Pair.Key, 16)) = Convert.ToUInt16(Pair.Value, 16)
            Next
        End Sub

        ' Carries out one text command and gives the board's answer ("" when it has none).
        Function Command(Text As String) As String
            SyncLock Me
                Select Case Text
                    Case "fZ"
                        ' Read again each time, so editing the file powers the board.
                        Try
                            IntVcc = Convert.ToUInt16(ReadFile(FilePath)("INTVcc"), 16)
                        Catch ex As Exception
                        End Try
                        Return "INTVcc " & IntVcc.ToString("X4")
                    Case "F"
                        Restarted = True
                        Return ""
                    Case "Z"
                        Dim Answer As String = If(Restarted, "Restart", "")
                        Restarted = False
                        Return Answer
                    Case "eZ"
                        Return ""
                End Select

                ' S, address byte, data bytes, R per byte read; repeated after a restart S; ends in p.
                Dim m As Match = Regex.Match(Text, "^(?:S([0-9A-F]{2})((?:[0-9A-F]{2})*)(R*))+p$")
                If Not m.Success Then Return ""
                Dim Address = m.Groups(1).Captures, Data = m.Groups(2).Captures, Reads = m.Groups(3).Captures

                If Address.Count = 1 AndAlso Address(0).Value = "D0" AndAlso Data(0).Length = 6 AndAlso Reads(0).Length = 0 Then
                    ' register, value low byte, value high byte
                    Dim Reg As Byte = Convert.ToByte(Data(0).Value.Substring(0, 2), 16)
                    Dim Value As UShort = Convert.ToUInt16(Data(0).Value.Substring(4, 2) & Data(0).Value.Substring(2, 2), 16)
                    If Reg = &H14 Then Value = Value And Not &H20US   ' RunBSR clears at once
                    Regs(Reg) = Value
                ElseIf Address.Count = 2 AndAlso Address(0).Value = "D0" AndAlso Data(0).Length = 2 AndAlso Reads(0).Length = 0 _
                        AndAlso Address(1).Value = "D1" AndAlso Data(1).Length = 0 AndAlso Reads(1).Length = 2 Then
                    Dim Value As UShort = Regs(Convert.ToByte(Data(0).Value, 16))
                    Return (Value And &HFF).ToString("X2") & (Value >> 8).ToString("X2")
                ElseIf Address.Count = 1 AndAlso Address(0).Value = "19" AndAlso Data(0).Length = 0 AndAlso Reads(0).Length = 1 Then
                    Dim Alert As Boolean = (Regs(&H36) And Regs(&HD)) <> 0 Or (Regs(&H37) And Regs(&HE)) <> 0 Or (Regs(&H38) And Regs(&HF)) <> 0
                    Return If(Alert, "D0", "NA")
                ElseIf Address.Count = 1 AndAlso Address(0).Value = "5C" AndAlso Data(0).Length = 2 AndAlso Reads(0).Length = 0 Then
                    ' e-pot wiper: its resistance against the NTC bias resistor sets NTC_RATIO
                    Dim R As Double = EPotOhms * Convert.ToByte(Data(0).Value, 16) / EPotTaps
                    Regs(&H40) = CUShort(Math.Round(21845 * R / (R + NtcBiasOhms)))
                End If
                Return ""
            End SyncLock
        End Function
    End Class

End Namespace
