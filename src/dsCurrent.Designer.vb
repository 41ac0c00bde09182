Namespace Ch09Ex3
'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DsCurrent
    Inherits System.Data.DataSet
    
    Private tabletblEmployees As tblEmployeesDataTable
    
    Private tabletblPayroll As tblPayrollDataTable
    
    Private relationtblEmployeestblPayroll As System.Data.DataRelation
    
    Public Sub New()
        MyBase.New
        Me.InitClass
    End Sub
    
    Private Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New
        Me.InitClass
        Me.GetSerializationData(info, context)
    End Sub
    
    <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public ReadOnly Property tblEmployees As tblEmployeesDataTable
        Get
            Return Me.tabletblEmployees
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public ReadOnly Property tblPayroll As tblPayrollDataTable
        Get
            Return Me.tabletblPayroll
        End Get
    End Property
    
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
        Me.ReadXml(reader, System.Data.XmlReadMode.IgnoreSchema)
    End Sub
    
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
        Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    Private Sub InitClass()
        Me.DataSetName = "dsCurrent"
        Me.Namespace = "http://www.tempuri.org/dsCurrent.xsd"
        Me.tabletblEmployees = New tblEmployeesDataTable()
        Me.Tables.Add(Me.tabletblEmployees)
        Me.tabletblPayroll = New tblPayrollDataTable()
        Me.Tables.Add(Me.tabletblPayroll)
        Me.tabletblPayroll.Constraints.Add(New System.Data.ForeignKeyConstraint("tblEmployeestblPayroll", New System.Data.DataColumn() {Me.tabletblEmployees.fldEmployeeIDColumn}, New System.Data.DataColumn() {Me.tabletblPayroll.fldEmployeeIDColumn}))
        Me.relationtblEmployeestblPayroll = New System.Data.DataRelation("tblEmployeestblPayroll", New System.Data.DataColumn() {Me.tabletblEmployees.fldEmployeeIDColumn}, New System.Data.DataColumn() {Me.tabletblPayroll.fldEmployeeIDColumn}, false)
        Me.Relations.Add(Me.relationtblEmployeestblPayroll)
    End Sub
    
    Private Function ShouldSerializetblEmployees() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializetblPayroll() As Boolean
        Return false
    End Function
    
    Public Delegate Sub tblEmployeesRowChangeEventHandler(ByVal sender As Object, ByVal e As tblEmployeesRowChangeEvent)
    
    Public Delegate Sub tblPayrollRowChangeEventHandler(ByVal sender As Object, ByVal e As tblPayrollRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class tblEmployeesDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable
        
        Private columnfldEmployeeID As System.Data.DataColumn
        
        Private columnfldName As System.Data.DataColumn
        
        Private columnfldAddress As System.Data.DataColumn
        
        Private columnfldCity As System.Data.DataColumn
        
        Private columnfldState As System.Data.DataColumn
        
        Private columnfldZipCode As System.Data.DataColumn
        
        Friend Sub New()
            MyBase.New("tblEmployees")
            Me.InitClass
        End Sub
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public ReadOnly Property Count As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Friend ReadOnly Property fldEmployeeIDColumn As System.Data.DataColumn
            Get
                Return Me.columnfldEmployeeID
            End Get
        End Property
        
        Friend ReadOnly Property fldNameColumn As System.Data.DataColumn
            Get
                Return Me.columnfldName
            End Get
        End Property
        
        Friend ReadOnly Property fldAddressColumn As System.Data.DataColumn
            Get
                Return Me.columnfldAddress
            End Get
        End Property
        
        Friend ReadOnly Property fldCityColumn As System.Data.DataColumn
            Get
                Return Me.columnfldCity
            End Get
        End Property
        
        Friend ReadOnly Property fldStateColumn As System.Data.DataColumn
            Get
                Return Me.columnfldState
            End Get
        End Property
        
        Friend ReadOnly Property fldZipCodeColumn As System.Data.DataColumn
            Get
                Return Me.columnfldZipCode
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblEmployeesRow
            Get
                Return CType(Me.Rows(index),tblEmployeesRow)
            End Get
        End Property
        
        Public Event tblEmployeesRowChanging As tblEmployeesRowChangeEventHandler
        
        Public Event tblEmployeesRowDeleted As tblEmployeesRowChangeEventHandler
        
        Public Event tblEmployeesRowDeleting As tblEmployeesRowChangeEventHandler
        
        Public Event tblEmployeesRowChanged As tblEmployeesRowChangeEventHandler
        
        Public Overloads Sub AddtblEmployeesRow(ByVal row As tblEmployeesRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddtblEmployeesRow(ByVal fldEmployeeID As Integer, ByVal fldName As String, ByVal fldAddress As String, ByVal fldCity As String, ByVal fldState As String, ByVal fldZipCode As String) As tblEmployeesRow
            Dim rowtblEmployeesRow As tblEmployeesRow = CType(Me.NewRow,tblEmployeesRow)
            rowtblEmployeesRow.ItemArray = New Object() {fldEmployeeID, fldName, fldAddress, fldCity, fldState, fldZipCode}
            Me.Rows.Add(rowtblEmployeesRow)
            Return rowtblEmployeesRow
        End Function
        
        Public Function FindByfldEmployeeID(ByVal fldEmployeeID As Integer) As tblEmployeesRow
            Return CType(Me.Rows.Find(New Object() {fldEmployeeID}),tblEmployeesRow)
        End Function
        
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Private Sub InitClass()
            Me.columnfldEmployeeID = New System.Data.DataColumn("fldEmployeeID", GetType(Integer), "", System.Data.MappingType.Element)
            Me.columnfldEmployeeID.AllowDBNull = false
            Me.columnfldEmployeeID.Unique = true
            Me.Columns.Add(Me.columnfldEmployeeID)
            Me.columnfldName = New System.Data.DataColumn("fldName", GetType(String), "", System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnfldName)
            Me.columnfldAddress = New System.Data.DataColumn("fldAddress", GetType(String), "", System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnfldAddress)
            Me.columnfldCity = New System.Data.DataColumn("fldCity", GetType(String), "", System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnfldCity)
            Me.columnfldState = New System.Data.DataColumn("fldState", GetType(String), "", System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnfldState)
            Me.columnfldZipCode = New System.Data.DataColumn("fldZipCode", GetType(String), "", System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnfldZipCode)
            Me.PrimaryKey = New System.Data.DataColumn() {Me.columnfldEmployeeID}
        End Sub
        
        Public Function NewtblEmployeesRow() As tblEmployeesRow
            Return CType(Me.NewRow,tblEmployeesRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New tblEmployeesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(tblEmployeesRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblEmployeesRowChanged(Me, New tblEmployeesRowChangeEvent(CType(e.Row,tblEmployeesRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblEmployeesRowChanging(Me, New tblEmployeesRowChangeEvent(CType(e.Row,tblEmployeesRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblEmployeesRowDeleted(Me, New tblEmployeesRowChangeEvent(CType(e.Row,tblEmployeesRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblEmployeesRowDeleting(Me, New tblEmployeesRowChangeEvent(CType(e.Row,tblEmployeesRow), e.Action))
        End Sub
        
        Public Sub RemovetblEmployeesRow(ByVal row As tblEmployeesRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tblEmployeesRow
        Inherits System.Data.DataRow
        
        Private tabletblEmployees As tblEmployeesDataTable
        
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblEmployees = CType(Me.Table,tblEmployeesDataTable)
        End Sub
        
        Public Property fldEmployeeID As Integer
            Get
                Return CType(Me(Me.tabletblEmployees.fldEmployeeIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletblEmployees.fldEmployeeIDColumn) = value
            End Set
        End Property
        
        Public Property fldName As String
            Get
                Try 
                    Return CType(Me(Me.tabletblEmployees.fldNameColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblEmployees.fldNameColumn) = value
            End Set
        End Property
        
        Public Property fldAddress As String
            Get
                Try 
                    Return CType(Me(Me.tabletblEmployees.fldAddressColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblEmployees.fldAddressColumn) = value
            End Set
        End Property
        
        Public Property fldCity As String
            Get
                Try 
                    Return CType(Me(Me.tabletblEmployees.fldCityColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblEmployees.fldCityColumn) = value
            End Set
        End Property
        
        Public Property fldState As String
            Get
                Try 
                    Return CType(Me(Me.tabletblEmployees.fldStateColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblEmployees.fldStateColumn) = value
            End Set
        End Property
        
        Public Property fldZipCode As String
            Get
                Try 
                    Return CType(Me(Me.tabletblEmployees.fldZipCodeColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblEmployees.fldZipCodeColumn) = value
            End Set
        End Property
        
        Public Function IsfldNameNull() As Boolean
            Return Me.IsNull(Me.tabletblEmployees.fldNameColumn)
        End Function
        
        Public Sub SetfldNameNull()
            Me(Me.tabletblEmployees.fldNameColumn) = System.Convert.DBNull
        End Sub
        
        Public Function IsfldAddressNull() As Boolean
            Return Me.IsNull(Me.tabletblEmployees.fldAddressColumn)
        End Function
        
        Public Sub SetfldAddressNull()
            Me(Me.tabletblEmployees.fldAddressColumn) = System.Convert.DBNull
        End Sub
        
        Public Function IsfldCityNull() As Boolean
            Return Me.IsNull(Me.tabletblEmployees.fldCityColumn)
        End Function
        
        Public Sub SetfldCityNull()
            Me(Me.tabletblEmployees.fldCityColumn) = System.Convert.DBNull
        End Sub
        
        Public Function IsfldStateNull() As Boolean
            Return Me.IsNull(Me.tabletblEmployees.fldStateColumn)
        End Function
        
        Public Sub SetfldStateNull()
            Me(Me.tabletblEmployees.fldStateColumn) = System.Convert.DBNull
        End Sub
        
        Public Function IsfldZipCodeNull() As Boolean
            Return Me.IsNull(Me.tabletblEmployees.fldZipCodeColumn)
        End Function
        
        Public Sub SetfldZipCodeNull()
            Me(Me.tabletblEmployees.fldZipCodeColumn) = System.Convert.DBNull
        End Sub
        
        Public Function GettblPayrollRows() As tblPayrollRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("tblEmployeestblPayroll")),tblPayrollRow())
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class tblEmployeesRowChangeEvent
        Inherits System.EventArgs
        
        Private eventRow As tblEmployeesRow
        
        Private eventAction As System.Data.DataRowAction
        
        Public Sub New(ByVal row As tblEmployeesRow, ByVal action As System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row As tblEmployeesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class tblPayrollDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable
        
        Private columnfldEmployeeID As System.Data.DataColumn
        
        Private columnfldPayrollID As System.Data.DataColumn
        
        Private columnfldPayDate As System.Data.DataColumn
        
        Private columnfldGrossPay As System.Data.DataColumn
        
        Private columnfldWithholding As System.Data.DataColumn
        
        Private columnfldNetPay As System.Data.DataColumn
        
        Friend Sub New()
            MyBase.New("tblPayroll")
            Me.InitClass
        End Sub
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public ReadOnly Property Count As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Friend ReadOnly Property fldEmployeeIDColumn As System.Data.DataColumn
            Get
                Return Me.columnfldEmployeeID
            End Get
        End Property
        
        Friend ReadOnly Property fldPayrollIDColumn As System.Data.DataColumn
            Get
                Return Me.columnfldPayrollID
            End Get
        End Property
        
        Friend ReadOnly Property fldPayDateColumn As System.Data.DataColumn
            Get
                Return Me.columnfldPayDate
            End Get
        End Property
        
        Friend ReadOnly Property fldGrossPayColumn As System.Data.DataColumn
            Get
                Return Me.columnfldGrossPay
            End Get
        End Property
        
        Friend ReadOnly Property fldWithholdingColumn As System.Data.DataColumn
            Get
                Return Me.columnfldWithholding
            End Get
        End Property
        
        Friend ReadOnly Property fldNetPayColumn As System.Data.DataColumn
            Get
                Return Me.columnfldNetPay
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblPayrollRow
            Get
                Return CType(Me.Rows(index),tblPayrollRow)
            End Get
        End Property
        
        Public Event tblPayrollRowChanged As tblPayrollRowChangeEventHandler
        
        Public Event tblPayrollRowChanging As tblPayrollRowChangeEventHandler
        
        Public Event tblPayrollRowDeleting As tblPayrollRowChangeEventHandler
        
        Public Event tblPayrollRowDeleted As tblPayrollRowChangeEventHandler
        
        Public Overloads Sub AddtblPayrollRow(ByVal row As tblPayrollRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddtblPayrollRow(ByVal parenttblEmployeesRowBytblEmployeestblPayroll As tblEmployeesRow, ByVal fldPayrollID As Integer, ByVal fldPayDate As Date, ByVal fldGrossPay As Single, ByVal fldWithholding As Single, ByVal fldNetPay As Single) As tblPayrollRow
            Dim rowtblPayrollRow As tblPayrollRow = CType(Me.NewRow,tblPayrollRow)
            rowtblPayrollRow.ItemArray = New Object() {parenttblEmployeesRowBytblEmployeestblPayroll(0), fldPayrollID, fldPayDate, fldGrossPay, fldWithholding, fldNetPay}
            Me.Rows.Add(rowtblPayrollRow)
            Return rowtblPayrollRow
        End Function
        
        Public Function FindByfldPayrollID(ByVal fldPayrollID As Integer) As tblPayrollRow
            Return CType(Me.Rows.Find(New Object() {fldPayrollID}),tblPayrollRow)
        End Function
        
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Private Sub InitClass()
            Me.columnfldEmployeeID = New System.Data.DataColumn("fldEmployeeID", GetType(Integer), "", System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnfldEmployeeID)
            Me.columnfldPayrollID = New System.Data.DataColumn("fldPayrollID", GetType(Integer), "", System.Data.MappingType.Element)
            Me.columnfldPayrollID.AllowDBNull = false
            Me.columnfldPayrollID.Unique = true
            Me.Columns.Add(Me.columnfldPayrollID)
            Me.columnfldPayDate = New System.Data.DataColumn("fldPayDate", GetType(Date), "", System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnfldPayDate)
            Me.columnfldGrossPay = New System.Data.DataColumn("fldGrossPay", GetType(Single), "", System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnfldGrossPay)
            Me.columnfldWithholding = New System.Data.DataColumn("fldWithholding", GetType(Single), "", System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnfldWithholding)
            Me.columnfldNetPay = New System.Data.DataColumn("fldNetPay", GetType(Single), "", System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnfldNetPay)
            Me.PrimaryKey = New System.Data.DataColumn() {Me.columnfldPayrollID}
        End Sub
        
        Public Function NewtblPayrollRow() As tblPayrollRow
            Return CType(Me.NewRow,tblPayrollRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New tblPayrollRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(tblPayrollRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblPayrollRowChanged(Me, New tblPayrollRowChangeEvent(CType(e.Row,tblPayrollRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblPayrollRowChanging(Me, New tblPayrollRowChangeEvent(CType(e.Row,tblPayrollRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblPayrollRowDeleted(Me, New tblPayrollRowChangeEvent(CType(e.Row,tblPayrollRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblPayrollRowDeleting(Me, New tblPayrollRowChangeEvent(CType(e.Row,tblPayrollRow), e.Action))
        End Sub
        
        Public Sub RemovetblPayrollRow(ByVal row As tblPayrollRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tblPayrollRow
        Inherits System.Data.DataRow
        
        Private tabletblPayroll As tblPayrollDataTable
        
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblPayroll = CType(Me.Table,tblPayrollDataTable)
        End Sub
        
        Public Property fldEmployeeID As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblPayroll.fldEmployeeIDColumn),Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPayroll.fldEmployeeIDColumn) = value
            End Set
        End Property
        
        Public Property fldPayrollID As Integer
            Get
                Return CType(Me(Me.tabletblPayroll.fldPayrollIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletblPayroll.fldPayrollIDColumn) = value
            End Set
        End Property
        
        Public Property fldPayDate As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblPayroll.fldPayDateColumn),Date)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPayroll.fldPayDateColumn) = value
            End Set
        End Property
        
        Public Property fldGrossPay As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblPayroll.fldGrossPayColumn),Single)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPayroll.fldGrossPayColumn) = value
            End Set
        End Property
        
        Public Property fldWithholding As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblPayroll.fldWithholdingColumn),Single)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPayroll.fldWithholdingColumn) = value
            End Set
        End Property
        
        Public Property fldNetPay As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblPayroll.fldNetPayColumn),Single)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPayroll.fldNetPayColumn) = value
            End Set
        End Property
        
        Public Property tblEmployeesRow As tblEmployeesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("tblEmployeestblPayroll")),tblEmployeesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("tblEmployeestblPayroll"))
            End Set
        End Property
        
        Public Function IsfldEmployeeIDNull() As Boolean
            Return Me.IsNull(Me.tabletblPayroll.fldEmployeeIDColumn)
        End Function
        
        Public Sub SetfldEmployeeIDNull()
            Me(Me.tabletblPayroll.fldEmployeeIDColumn) = System.Convert.DBNull
        End Sub
        
        Public Function IsfldPayDateNull() As Boolean
            Return Me.IsNull(Me.tabletblPayroll.fldPayDateColumn)
        End Function
        
        Public Sub SetfldPayDateNull()
            Me(Me.tabletblPayroll.fldPayDateColumn) = System.Convert.DBNull
        End Sub
        
        Public Function IsfldGrossPayNull() As Boolean
            Return Me.IsNull(Me.tabletblPayroll.fldGrossPayColumn)
        End Function
        
        Public Sub SetfldGrossPayNull()
            Me(Me.tabletblPayroll.fldGrossPayColumn) = System.Convert.DBNull
        End Sub
        
        Public Function IsfldWithholdingNull() As Boolean
            Return Me.IsNull(Me.tabletblPayroll.fldWithholdingColumn)
        End Function
        
        Public Sub SetfldWithholdingNull()
            Me(Me.tabletblPayroll.fldWithholdingColumn) = System.Convert.DBNull
        End Sub
        
        Public Function IsfldNetPayNull() As Boolean
            Return Me.IsNull(Me.tabletblPayroll.fldNetPayColumn)
        End Function
        
        Public Sub SetfldNetPayNull()
            Me(Me.tabletblPayroll.fldNetPayColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class tblPayrollRowChangeEvent
        Inherits System.EventArgs
        
        Private eventRow As tblPayrollRow
        
        Private eventAction As System.Data.DataRowAction
        
        Public Sub New(ByVal row As tblPayrollRow, ByVal action As System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row As tblPayrollRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
End Namespace
