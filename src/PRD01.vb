''' <summary>
''' On form load, points sqlconn at the configured database and sets up the PCODE lookup box over
''' CS_EMPLOYEE.
''' </summary>
Public Class PRD01

    Private Sub PRD01_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Assigned before InitControl, which receives sqlconn.
        sqlconn.ConnectionString = Configuration.GetSqlConnString()
        TbxPCODE.PopUpTextBox.BackColor = Color.Azure
        TbxPCODE.InitControl(sqlconn, "PCODE", "PCODE, PNAME", "CS_EMPLOYEE")
    End Sub
End Class
