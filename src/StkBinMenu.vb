''' <summary>
''' Serves as the main menu: on load it runs Startup to test the database connection and ignores the
''' result. Each stock menu item sets toggleForm to 1, 2 or 3 and then creates a new dataentry
''' dialog through the shared FormMain, so the value is in place before the dialog loads. Each
''' dialog is shown modally and disposed once it closes. Exit ends the whole process at once.
''' </summary>
Public Class StkBinMenu

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub ReceiveStockToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReceiveStockToolStripMenuItem.Click
        MainModule.toggleForm = 1
        MainModule.FormMain = New dataentry
        MainModule.FormMain.ShowDialog()
        MainModule.FormMain.Dispose()
    End Sub

    Private Sub StkBinMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MainModule.Startup()
    End Sub

    Private Sub DispatchStockToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DispatchStockToolStripMenuItem.Click
        MainModule.toggleForm = 2
        MainModule.FormMain = New dataentry
        MainModule.FormMain.ShowDialog()
        MainModule.FormMain.Dispose()
    End Sub

    Private Sub PrintBinCardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintBinCardToolStripMenuItem.Click
        MainModule.toggleForm = 3
        MainModule.FormMain = New dataentry
        MainModule.FormMain.ShowDialog()
        MainModule.FormMain.Dispose()
    End Sub
End Class
