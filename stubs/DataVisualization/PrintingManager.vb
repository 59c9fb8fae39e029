' Stands in for System.Windows.Forms.DataVisualization charting: printing a chart (Mono's throws NotImplementedException).
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class PrintingManager
        Private ReadOnly document As New ChartDocument()

        Friend Sub New(chart As Chart)
            AddHandler document.PrintPage, Sub(sender, e) chart.Draw(e.Graphics, e.MarginBounds)
        End Sub

        Public ReadOnly Property PrintDocument As PrintDocument
            Get
                Return document
            End Get
        End Property

        Public Sub PageSetup()
            Using dialog As New PageSetupDialog With {.Document = document}
                dialog.ShowDialog()
            End Using
        End Sub

        Public Sub PrintPreview()
            If document.PrinterSettings.IsValid Then
                Dim controller = document.PrintController
                Try
                    Using dialog As New PrintPreviewDialog With {.Document = document}
                        dialog.ShowDialog()
                    End Using
                Finally
                    document.PrintController = controller ' Mono's preview leaves its own controller on the document
                End Try
                Return
            End If
            ' With no printer installed Mono's page settings throw, so its preview shows nothing:
            ' draw the page here instead, Mono's default A4 (827 x 1169 hundredths of an inch) with 1 inch margins.
            Using page As New Bitmap(827, 1169)
                page.SetResolution(100, 100)
                Using g = Graphics.FromImage(page)
                    g.Clear(Color.White)
                    document.PrintOnePage(New PrintPageEventArgs(g, New Rectangle(100, 100, 627, 969), New Rectangle(0, 0, 827, 1169), document.DefaultPageSettings))
                End Using
                ' This fallback window only shows the page scaled to fit, with none of the print,
                ' zoom or page buttons that PrintPreviewDialog has.
                Using form As New Form With {.Text = "Print preview", .Width = 500, .Height = 700, .StartPosition = FormStartPosition.CenterParent}
                    form.Controls.Add(New PictureBox With {.Dock = DockStyle.Fill, .Image = page, .SizeMode = PictureBoxSizeMode.Zoom, .BackColor = Color.Gray})
                    form.ShowDialog()
                End Using
            End Using
        End Sub

        Public Sub Print(showPrintDialog As Boolean)
            If showPrintDialog Then
                Using dialog As New PrintDialog With {.Document = document}
                    If dialog.ShowDialog() <> DialogResult.OK Then Return
                End Using
            End If
            document.Print()
        End Sub

        Private Class ChartDocument
            Inherits PrintDocument

            Friend Sub PrintOnePage(e As PrintPageEventArgs)
                OnPrintPage(e)
            End Sub
        End Class
    End Class

End Namespace
