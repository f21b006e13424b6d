''' <summary>
''' Its print button opens the print preview dialog of the Browser control.
''' </summary>
Public Class FormReportPreview

    Private Sub ButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrint.Click
        Me.Browser.ShowPrintPreviewDialog()
    End Sub

End Class
