Imports WinUSBAccess.WinUSBAccess

''' <summary>
''' The start: an MDI parent window, and in it one board window for each board the USB library
''' lists, named "LTC4015,serial" as D4015_Load and QWizard_Load expect.
''' </summary>
Module Program

    <STAThread()>
    Sub Main()
        Application.EnableVisualStyles()
        Dim Parent As New Form With {.IsMdiContainer = True, .Text = "DC2039A", .WindowState = FormWindowState.Maximized}
        OpenBoards(Parent)
        Application.Run(Parent)
    End Sub

    Public Sub OpenBoards(ByVal Parent As Form)
        For Each devInfo As WinUsbDevice.devInfo In WinUsbDevice.FindDevices()
            Dim Board As New D4015(devInfo) With {.Name = "LTC4015," & devInfo.SerialNumber, .MdiParent = Parent}
            Board.Show()
        Next
    End Sub

End Module
