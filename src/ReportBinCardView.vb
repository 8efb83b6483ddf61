''' <summary>
''' A modal viewer form that displays the shared myReport when it loads.
''' </summary>
Public Class ReportBinCardView


    Private Sub ViewReportBinCard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewReportBinCard.Load
        Me.ViewReportBinCard.ReportSource = myReport
    End Sub
End Class
