' Stands in for the WinUSB access library and the DC2039A demo board behind it (a device, not
' rebuilt: a plain simulation in DemoBoard.vb). It lists the one board of the board file.
Namespace WinUSBAccess

    Public Class WinUsbDevice
        Private Board As DemoBoard
        Private Answer As String = ""

        Public Class devInfo
            Public SerialNumber As String
            Public DevicePath As String
        End Class

        ' One board when the board file can be read, else none.
        Public Shared Function FindDevices() As List(Of devInfo)
            Dim Found As New List(Of devInfo)
            Dim FilePath As String = DemoBoard.BoardFile()
            Dim Keys = DemoBoard.ReadFile(FilePath)
            If Keys IsNot Nothing Then
                Found.Add(New devInfo With {.SerialNumber = If(Keys.ContainsKey("Serial"), Keys("Serial"), ""), .DevicePath = FilePath})
            End If
            Return Found
        End Function

        Public Function OpenDevice(ByVal Info As devInfo, ByVal TimeOut As Integer) As Boolean
            Board = DemoBoard.Open(Info.DevicePath)
            Answer = ""
            Return Board IsNot Nothing
        End Function

        Public Function SendViaBulkTransfer(ByVal Command As String) As Boolean
            If Board Is Nothing Then Return False
            Answer = Board.Command(Command)
            Return True
        End Function

        Public Function ReceiveViaBulkTransfer() As String
            Return Answer
        End Function
    End Class

End Namespace
