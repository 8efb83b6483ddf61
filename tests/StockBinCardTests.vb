''' <summary>
''' Drives dataentry and MainModule end to end against a live MySQL bincard database. Each test
''' clears its rows with Rows(code, deleteFirst:=True), opens the form the way the menu does through
''' OpenEntry, and presses buttons with PerformClick. PerformClick blocks while a modal message box
''' or report window is open, so CloseNextDialog reads and closes that window from a timer. The
''' tests share MainModule.toggleForm and the stockbincard table, so each test uses its own TEST-
''' stock codes.
''' </summary>
Public Class StockBinCardTests

    ''' <summary>
    ''' Starts a timer that hands the next modal window to open to read, then closes it.
    ''' </summary>
    Private Shared Function CloseNextDialog(ByVal read As Action(Of Form)) As Timer
        ' PerformClick blocks inside the dialog's own message loop, and that loop keeps delivering
        ' Tick, so the timer polls every 100 ms until a modal form appears.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    Dim dialog As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal)
                                    If dialog Is Nothing Then Exit Sub
                                    ' Stopping first means read gets each dialog only once. The
                                    ' returned timer is disposed by the caller's Using, which ends
                                    ' polling if no dialog ever opened.
                                    closer.Stop()
                                    read(dialog)
                                    dialog.Close()
                                End Sub
        closer.Start()
        Return closer
    End Function

    ' Mono's message box draws its text itself and keeps it in this field.
    Private Shared Function MessageText(ByVal box As Form) As String
        ' If the field is absent, GetField returns Nothing and GetValue throws.
        Return CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
    End Function

    Private Const BinCardConnection As String = "Host=Localhost; Database=bincard; UserId=root; Password="

    ''' <summary>
    ''' The delete and the select share one connection. With deleteFirst the returned table is
    ''' empty, which resets the code before a test, and an empty code clears rows whose StockCode is
    ''' empty.
    ''' </summary>
    Private Shared Function Rows(ByVal stockCode As String, Optional ByVal deleteFirst As Boolean = False) As DataTable
        Dim table As New DataTable
        Using connection As New MySqlConnection(BinCardConnection)
            connection.Open()
            If deleteFirst Then
                Dim delete As New MySqlCommand("Delete From stockbincard Where StockCode = @StockCode", connection)
                delete.Parameters.AddWithValue("@StockCode", stockCode)
                delete.ExecuteNonQuery()
            End If
            Dim adapter As New MySqlDataAdapter("Select * From stockbincard Where StockCode = @StockCode", connection)
            adapter.SelectCommand.Parameters.AddWithValue("@StockCode", stockCode)
            adapter.Fill(table)
        End Using
        Return table
    End Function

    ''' <summary>
    ''' Opens dataentry as the menu does, for toggleForm 1, 2 or 3, with the given stock code and quantity.
    ''' </summary>
    Private Shared Function OpenEntry(ByVal toggleForm As Integer, ByVal stockCode As String, Optional ByVal quantity As String = "") As dataentry
        ' This is set before the form is constructed, because the Load handler reads it. Show
        ' raises Load, so the fields are filled afterwards, and the fixed "Bolt" and "test" match
        ' the row the save test expects.
        MainModule.toggleForm = toggleForm
        Dim entry As New dataentry
        entry.Show()
        entry.txtStockCode.Text = stockCode
        entry.txtStockDescr.Text = "Bolt"
        entry.txtQuantity.Text = quantity
        entry.txtComments.Text = "test"
        Return entry
    End Function

    <Fact>
    Public Sub StartupReportsTheConnection()
        Dim shown As String = Nothing
        Using CloseNextDialog(Sub(box) shown = MessageText(box))
            Assert.Equal(1, MainModule.Startup())
        End Using
        Assert.Equal("Connection  to the Server Succeeded", shown)
    End Sub

    <Theory>
    <InlineData(1, "Receive Stock", 10, 0, "R")>
    <InlineData(2, "Dispatch Stock", 0, 10, "D")>
    Public Sub ReceiveAndDispatchSaveOneRow(ByVal toggleForm As Integer, ByVal title As String, ByVal qtyRec As Integer, ByVal qtyDispa As Integer, ByVal flag As String)
        Dim code As String = "TEST-" & flag
        ' Clearing first makes the count of exactly one row below depend only on this save.
        Rows(code, deleteFirst:=True)
        Dim entry As dataentry = OpenEntry(toggleForm, code, "10")
        Assert.Equal(title, entry.Text)

        entry.btnSave.PerformClick()

        ' Closing a form shown with Show disposes it, so this proves the save reached Me.Close.
        Assert.True(entry.IsDisposed)
        Dim saved As DataTable = Rows(code)
        Assert.Equal(1, saved.Rows.Count)
        ' ItemArray follows column order. For dispatch the expected row is {"TEST-D", "Bolt",
        ' today, 0, 10, "test", "D"}, and today matches because the form stores the picker's date
        ' part.
        Assert.Equal(New Object() {code, "Bolt", Date.Today, qtyRec, qtyDispa, "test", flag}, saved.Rows(0).ItemArray)
    End Sub

    <Theory>
    <InlineData("", "5", "Enter the Stock Code")>
    <InlineData("TEST-BAD", "0", "The Quantity must be a whole number above zero")>
    <InlineData("TEST-BAD", "2.5", "The Quantity must be a whole number above zero")>
    Public Sub BadInputShowsWhyAndSavesNothing(ByVal code As String, ByVal quantity As String, ByVal message As String)
        Rows(code, deleteFirst:=True)
        Dim entry As dataentry = OpenEntry(1, code, quantity)
        Dim shown As String = Nothing

        Using CloseNextDialog(Sub(box) shown = MessageText(box))
            entry.btnSave.PerformClick()
        End Using

        Assert.Equal(message, shown)
        ' Each check exits before the insert, so the form stays open and nothing is saved.
        Assert.False(entry.IsDisposed)
        Assert.Equal(0, Rows(code).Rows.Count)
        entry.Close()
    End Sub

    <Fact>
    Public Sub PrintBinCardShowsOnlyThatCodesRows()
        Rows("TEST-P1", deleteFirst:=True)
        Rows("TEST-P2", deleteFirst:=True)
        ' This seeds TEST-P1 with a receipt of 10 and a dispatch of 4, and TEST-P2 with a receipt
        ' of 7.
        OpenEntry(1, "TEST-P1", "10").btnSave.PerformClick()
        OpenEntry(2, "TEST-P1", "4").btnSave.PerformClick()
        OpenEntry(1, "TEST-P2", "7").btnSave.PerformClick()
        ' The quantity stays blank, because print mode branches off before the quantity is parsed.
        Dim entry As dataentry = OpenEntry(3, "")
        Assert.Equal("Print Bin Card", entry.Text)

        ' Prints a code and reads StockCode, qtyRec and qtyDispa of each row that the viewer shows.
        Dim print = Function(code As String) As List(Of String)
                        Dim shown As New List(Of String)
                        Dim columns As Integer
                        entry.txtStockCode.Text = code
                        Using CloseNextDialog(Sub(viewer)
                                                  ' The viewer's first child control is its read-only
                                                  ' grid.
                                                  Dim grid = CType(CType(viewer, ReportBinCardView).ViewReportBinCard.Controls(0), DataGridView)
                                                  columns = grid.Columns.Count
                                                  For Each row As DataGridViewRow In grid.Rows
                                                      shown.Add(row.Cells("StockCode").Value & " " & row.Cells("qtyRec").Value & " " & row.Cells("qtyDispa").Value)
                                                  Next
                                              End Sub)
                            entry.btnSave.PerformClick()
                        End Using
                        Assert.Equal(7, columns)
                        Return shown
                    End Function

        ' The expected rows for TEST-P1 are listed in the order they were saved.
        Assert.Equal({"TEST-P1 10 0", "TEST-P1 0 4"}, print("TEST-P1"))
        Assert.Equal({"TEST-P2 7 0"}, print("TEST-P2"))

        ' A query that fails on the server shows why and leaves the ODBC connection closed.
        Dim message As String = Nothing
        ' Renaming the table makes the report query fail on the server. Finally restores the name
        ' even if the click or the dialog fails, so later tests still find the table.
        MySqlHelper.ExecuteNonQuery(BinCardConnection, "Rename Table stockbincard To stockbincard_off")
        Try
            Using CloseNextDialog(Sub(box) message = MessageText(box))
                entry.btnSave.PerformClick()
            End Using
        Finally
            MySqlHelper.ExecuteNonQuery(BinCardConnection, "Rename Table stockbincard_off To stockbincard")
        End Try
        Assert.StartsWith("Error reading from the ExamProcess Database :", message)
        ' This checks MainModule.Conn, a separate connection from the one dataentry saves with, to
        ' show that the print path closes it after an error.
        Assert.Equal(ConnectionState.Closed, MainModule.Conn.State)
        entry.Close()
    End Sub
End Class
