''' <summary>
''' Records one stock movement as a row in stockbincard, or, in bin-card mode, passes a stock code
''' to MainModule.PrintBinCard. The load handler reads MainModule.toggleForm to set the title and
''' hide the fields that mode leaves unused, and the save handler reads it again, so both must see
''' the same value. Saving checks the code first, then the quantity, and builds a parameterized
''' insert on the shared cmd and MySqlConn. The form closes only after the insert succeeds.
''' </summary>
Public Class dataentry

    ''' <summary>
    ''' toggleForm, set by the menu, picks the job: 1 receives stock, 2 dispatches it, 3 prints a bin
    ''' card, which asks for the stock code alone.
    ''' </summary>
    Private Sub dataentry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any value other than 1, 2 or 3 keeps the form's existing title and shows every field.
        Select Case MainModule.toggleForm
            Case 1
                Me.Text = "Receive Stock"
            Case 2
                Me.Text = "Dispatch Stock"
            Case 3
                Me.Text = "Print Bin Card"
                Me.btnSave.Text = "&Print"
                For Each field As Control In New Control() {Label2, txtStockDescr, Label3, dtpDateMvt, Label4, txtQuantity, Label5, txtComments}
                    field.Visible = False
                Next
        End Select
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim quantity As Integer

        ' The code is trimmed, so a blank-only code counts as empty. This check comes before the
        ' print branch, so printing needs a code too.
        If txtStockCode.Text.Trim = "" Then
            MsgBox("Enter the Stock Code")
            Exit Sub
        End If

        If MainModule.toggleForm = 3 Then
            MainModule.PrintBinCard(txtStockCode.Text.Trim)
            Exit Sub
        End If

        ' OrElse skips the range test when parsing fails. "2.5" and "" fail TryParse, and "0"
        ' parses but fails quantity <= 0; all three get the same message.
        If Not Integer.TryParse(txtQuantity.Text, quantity) OrElse quantity <= 0 Then
            MsgBox("The Quantity must be a whole number above zero")
            Exit Sub
        End If

        ' Runs before the command is created, because the command is bound to MySqlConn.
        DatabaseConnection()
        cmd = New MySqlCommand("Insert Into stockbincard (StockCode,StockDescr,DateMvt,qtyRec,qtyDispa,Comments,Flag) " & _
                               "Values (@StockCode,@StockDescr,@DateMvt,@qtyRec,@qtyDispa,@Comments,@Flag)", MySqlConn)
        cmd.Parameters.AddWithValue("@StockCode", txtStockCode.Text.Trim)
        cmd.Parameters.AddWithValue("@StockDescr", txtStockDescr.Text)
        cmd.Parameters.AddWithValue("@DateMvt", dtpDateMvt.Value.Date)
        ' Only one quantity column carries the value. Receiving 10 stores qtyRec 10 and qtyDispa
        ' 0, dispatching 10 stores 0 and 10, and the flag is R for receiving, D otherwise.
        cmd.Parameters.AddWithValue("@qtyRec", If(MainModule.toggleForm = 1, quantity, 0))
        cmd.Parameters.AddWithValue("@qtyDispa", If(MainModule.toggleForm = 2, quantity, 0))
        cmd.Parameters.AddWithValue("@Comments", txtComments.Text)
        cmd.Parameters.AddWithValue("@Flag", If(MainModule.toggleForm = 1, "R", "D"))

        ' Only a MySqlException is caught. It closes the connection and keeps the form open with
        ' its entries, while the form closes only after a successful insert.
        Try
            MySqlConn.Open()
            cmd.ExecuteNonQuery()
            MySqlConn.Close()
            Me.Close()
        Catch myerror As MySqlException
            MySqlConn.Close()
            MsgBox("Error saving to the Database :" & myerror.Message)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
