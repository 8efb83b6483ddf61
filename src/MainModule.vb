' Holds module-level state shared by the forms: the MySQL and ODBC connections, the ODBC command
' and adapter, a DataSet and a Crystal ReportDocument. Startup tests the MySQL link, building it
' first through DatabaseConnection. PrintBinCard rebuilds the ODBC objects through ResetMycmd,
' fills ReportData with one stock code's rows, binds it to myReport and then shows
' ReportBinCardView modally. That viewer reads myReport when it loads, so the report must be bound
' before the viewer opens.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions
Imports CrystalDecisions.Windows
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.Data
Imports System.Data.Odbc

Module MainModule


    Public MyConString As String ' holds the Connection String
    Public IsConnected As Boolean

    ''' <summary>
    ''' Shared with ReportBinCardView, which shows whatever report was last loaded here.
    ''' </summary>
    Public myReport As New ReportDocument
    Public ReportData As New DataSet
    Public ReportAdapter As New OdbcDataAdapter
    Public ReportCommand As New OdbcCommand
    Public cmd As New MySqlCommand
    Public Gflag As Boolean
    Public MySqlConn As New MySqlConnection
    Public Conn As New Odbc.OdbcConnection
    ''' <summary>
    ''' The menu sets this to 1, 2 or 3 before opening dataentry, for receive, dispatch or print.
    ''' </summary>
    Public toggleForm As Integer = 0
    Public FormMain As New Form


    ''' <summary>
    ''' Swaps in a new unopened Conn and a parameterless ReportCommand, so no earlier query's parameters
    ''' carry over. Always returns 0.
    ''' </summary>
    Function ResetMycmd() As Integer
        ReportCommand.Dispose()
        ReportCommand = Nothing
        Conn.Dispose()

        ' Read from the BinCardOdbc entry, which is separate from the BinCard entry that
        ' DatabaseConnection uses for MySQL.
        MyConString = ConfigurationManager.ConnectionStrings("BinCardOdbc").ConnectionString
        Conn = New Odbc.OdbcConnection
        Conn.ConnectionString = MyConString
        ReportCommand = New OdbcCommand

    End Function


    Public Function Startup() As Integer


        Dim connectionSuccess As Boolean = False

        DatabaseConnection()

        Try

            MySqlConn.Open()

            connectionSuccess = True

        Catch c As MySqlException

            MessageBox.Show("Error Connecting to Database: " & c.Message)
            connectionSuccess = False

        Finally
        End Try

        ' Returns 1 on success and 0 on failure; on failure the catch has already shown its
        ' message.
        If connectionSuccess = True Then

            MsgBox("Connection  to the Server Succeeded")

            MySqlConn.Close()

            Return (1)
        Else
            MySqlConn.Close()
            Return (0)
        End If

    End Function

    Public Sub DatabaseConnection()

        MySqlConn = New MySqlConnection(ConfigurationManager.ConnectionStrings("BinCard").ConnectionString)
        MySqlConn.Close()

    End Sub

    Public Function PrintBinCard(ByVal stockCode As String) As Integer

        Dim IsSQLDataAdapterError As Boolean

        Dim SqlSelect As String

        ' Under ODBC the ? is bound by position, so the parameter name added below plays no part
        ' in matching.
        SqlSelect = "Select StockCode,StockDescr,DateMvt,qtyRec, qtyDispa,Comments, Flag From stockbincard  Where StockCode = ? "

        IsSQLDataAdapterError = False
        Try

            Call ResetMycmd()
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            Try
                ReportCommand.Connection = Conn
                ReportCommand.CommandText = SqlSelect
                ' A Nothing stockCode is sent as an empty string, not a null.
                ReportCommand.Parameters.AddWithValue("@StockCode", If(stockCode, String.Empty))
                ReportAdapter.SelectCommand = ReportCommand
                ' Fill appends rows, which is why ReportData is cleared after the viewer closes.
                ReportAdapter.Fill(ReportData)

                ' The path is relative to the process's current directory, not necessarily the
                ' executable's folder.
                myReport.Load(".\ReportBinCard.rpt")
                myReport.SetDataSource(ReportData)


                FormMain = New ReportBinCardView
                ' ShowDialog blocks, so the cleanup below runs only after the viewer is closed.
                FormMain.ShowDialog()
                FormMain.Dispose()

            Catch myerror As OdbcException

                MsgBox("Error reading from the ExamProcess Database :" & myerror.Message)
                IsSQLDataAdapterError = True
            End Try

        Catch myerror As OdbcException

            IsSQLDataAdapterError = True
            MsgBox("Error Connecting to the ExamProcess Database :" & myerror.Message)

        End Try

        ' Runs after success and after either OdbcException; other exception types skip it. No
        ' Return is reached, so the function yields 0.
        Conn.Close()

        ReportData.Clear()
        ReportData.Dispose()


    End Function
End Module
