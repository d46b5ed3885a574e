' Looks up stock items by part of their name and lists the matches in a grid. The search handler
' builds a LIKE pattern from the trimmed text, passes it to tDataRtn.RtnDataTable as the query's
' one parameter and binds the returned table to DataGridView1.
Imports Microsoft.Office.Interop
Public Class Stock_Detail
    Private TextToPrint As String

    Private Sub Stock_Detail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter is turned into Tab, so pressing Enter moves focus to the next control in
                ' tab order.
                SendKeys.Send("{tab}")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error!")
        End Try
    End Sub

    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        ' This check runs before Trim, so input of only spaces passes, trims to nothing and gives
        ' the pattern "%%", which matches every item name.
        If TxtSearchItemName.Text = "" Then
            MsgBox("enter name to search")
            Exit Sub
        End If
        ' Rebinding replaces whatever the grid showed before with the ItemCode and ItemName
        ' columns of the items whose name holds the typed text.
        DataGridView1.DataSource = tDataRtn.RtnDataTable("select ItemCode,ItemName from ItemManagement where ItemName like ?", "%" & TxtSearchItemName.Text.Trim & "%")
    End Sub

    Private Sub Stock_Detail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub PrintToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripButton.Click

    End Sub
 
End Class
