Namespace Ch09Ex3
Public Class DsCurrentTests
    <Fact>
    Public Sub PayrollRowsAreFoundThroughTheRelation()
        Dim Ds As New DsCurrent()
        Dim Mary As DsCurrent.tblEmployeesRow = Ds.tblEmployees.AddtblEmployeesRow(1, "Mary", "", "", "", "")
        Dim Joe As DsCurrent.tblEmployeesRow = Ds.tblEmployees.AddtblEmployeesRow(2, "Joe", "", "", "", "")
        ' Each payroll row is given its parent employee row rather than an ID, which ties it to
        ' that employee through the relation.
        Ds.tblPayroll.AddtblPayrollRow(Mary, 10, #1/15/2026#, 100, 20, 80)
        Ds.tblPayroll.AddtblPayrollRow(Joe, 11, #1/15/2026#, 50, 5, 45)
        Ds.tblPayroll.AddtblPayrollRow(Mary, 12, #1/31/2026#, 100, 20, 80)

        ' Mary should get back only rows 10 and 12, in the order they were added; Joe's row 11
        ' must not appear.
        Dim Payroll() As DataRow = Mary.GetChildRows("tblEmployeestblPayroll")
        Assert.Equal(New Object() {10, 12}, Array.ConvertAll(Payroll, Function(Row) Row("fldPayrollID")))
    End Sub

    <Fact>
    Public Sub PayrollRowOfAMissingEmployeeIsRefused()
        Dim Ds As New DsCurrent()
        Ds.tblEmployees.AddtblEmployeesRow(1, "Mary", "", "", "", "")
        Dim Orphan As DsCurrent.tblPayrollRow = Ds.tblPayroll.NewtblPayrollRow()
        Orphan.fldPayrollID = 10
        Orphan.fldEmployeeID = 2
        ' No employee with ID 2 exists, so adding this row must fail on the foreign-key
        ' constraint.
        Assert.Throws(Of InvalidConstraintException)(Sub() Ds.tblPayroll.AddtblPayrollRow(Orphan))
    End Sub
End Class
End Namespace
