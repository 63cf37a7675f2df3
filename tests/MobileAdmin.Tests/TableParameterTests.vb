''' <summary>
''' A DataTable sent as a table-valued parameter (SqlDbType.Structured) reaches the procedure:
''' the sales-order security of the points of sale, saved by BLSecSOPos as one table.
''' </summary>
Public Class TableParameterTests

    Public Sub New()
        TestDatabase.Connect()
    End Sub

    <Fact>
    Public Sub PointOfSaleSecuritySentAsOneTableIsSaved()
        Dim vSecurity As New BLSecSOPos
        Assert.True(vSecurity.Fill(SD.MoveCursorStatus.Current, 0))
        Dim vWanted As New Dictionary(Of String, Boolean)
        For Each vRow As DataRow In vSecurity.Rows
            Dim vActive As Boolean = Not CBool(vRow(vSecurity.sp_activeColumn))
            vRow(vSecurity.sp_activeColumn) = vActive
            vWanted(vRow(vSecurity.fk_ps_codeColumn).ToString) = vActive
        Next
        Assert.True(vWanted.Count >= 2)

        Assert.True(vSecurity.save())

        Dim vAgain As New BLSecSOPos
        Assert.True(vAgain.Fill(SD.MoveCursorStatus.Current, 0))
        Assert.Equal(vWanted.Count, vAgain.Rows.Count)
        For Each vRow As DataRow In vAgain.Rows
            Assert.Equal(vWanted(vRow(vAgain.fk_ps_codeColumn).ToString), CBool(vRow(vAgain.sp_activeColumn)))
        Next
    End Sub

End Class
