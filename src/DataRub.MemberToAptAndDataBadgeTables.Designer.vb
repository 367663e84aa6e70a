Option Strict Off
Option Explicit On

Partial Public Class DataRub
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ANA_MEMBER_TO_APTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_MEMBER_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_MEMBER_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PublicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPublic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_APTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_APT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BlockColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBlock
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FloorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFloor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnApt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SCS_addrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSCS_addr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SysAddrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSysAddr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescri
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ANA_MEMBER_TO_APTRow
            Get
                Return CType(Me.Rows(index),ANA_MEMBER_TO_APTRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddANA_MEMBER_TO_APTRow(ByVal row As ANA_MEMBER_TO_APTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddANA_MEMBER_TO_APTRow( _
                    ByVal ID_MEMBER As System.Guid,  _
                    ByVal Index As Short,  _
                    ByVal Title As String,  _
                    ByVal Name As String,  _
                    ByVal Surname As String,  _
                    ByVal Note As String,  _
                    ByVal ID_MEMBER_TYPE As Short,  _
                    ByVal _Public As Boolean,  _
                    ByVal ID_APT As System.Guid,  _
                    ByVal Block As String,  _
                    ByVal Floor As String,  _
                    ByVal Apt As String,  _
                    ByVal SCS_addr As Short,  _
                    ByVal SysAddr As Integer,  _
                    ByVal Descri As String) As ANA_MEMBER_TO_APTRow
            Dim rowANA_MEMBER_TO_APTRow As ANA_MEMBER_TO_APTRow = CType(Me.NewRow,ANA_MEMBER_TO_APTRow)
            Dim columnValuesArray() As Object = New Object() {ID_MEMBER, Index, Title, Name, Surname, Note, ID_MEMBER_TYPE, _Public, ID_APT, Block, Floor, Apt, SCS_addr, SysAddr, Descri}
            rowANA_MEMBER_TO_APTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowANA_MEMBER_TO_APTRow)
            Return rowANA_MEMBER_TO_APTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ANA_MEMBER_TO_APTDataTable = CType(MyBase.Clone,ANA_MEMBER_TO_APTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ANA_MEMBER_TO_APTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID_MEMBER = MyBase.Columns("ID_MEMBER")
            Me.columnIndex = MyBase.Columns("Index")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnName = MyBase.Columns("Name")
            Me.columnSurname = MyBase.Columns("Surname")
            Me.columnNote = MyBase.Columns("Note")
            Me.columnID_MEMBER_TYPE = MyBase.Columns("ID_MEMBER_TYPE")
            Me.columnPublic = MyBase.Columns("Public")
            Me.columnID_APT = MyBase.Columns("ID_APT")
            Me.columnBlock = MyBase.Columns("Block")
            Me.columnFloor = MyBase.Columns("Floor")
            Me.columnApt = MyBase.Columns("Apt")
            Me.columnSCS_addr = MyBase.Columns("SCS_addr")
            Me.columnSysAddr = MyBase.Columns("SysAddr")
            Me.columnDescri = MyBase.Columns("Descri")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID_MEMBER = New Global.System.Data.DataColumn("ID_MEMBER", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_MEMBER)
            Me.columnIndex = New Global.System.Data.DataColumn("Index", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnSurname = New Global.System.Data.DataColumn("Surname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurname)
            Me.columnNote = New Global.System.Data.DataColumn("Note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNote)
            Me.columnID_MEMBER_TYPE = New Global.System.Data.DataColumn("ID_MEMBER_TYPE", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_MEMBER_TYPE)
            Me.columnPublic = New Global.System.Data.DataColumn("Public", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.columnPublic.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "PublicColumn")
            Me.columnPublic.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnPublic")
            Me.columnPublic.ExtendedProperties.Add("Generator_UserColumnName", "Public")
            MyBase.Columns.Add(Me.columnPublic)
            Me.columnID_APT = New Global.System.Data.DataColumn("ID_APT", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_APT)
            Me.columnBlock = New Global.System.Data.DataColumn("Block", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBlock)
            Me.columnFloor = New Global.System.Data.DataColumn("Floor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFloor)
            Me.columnApt = New Global.System.Data.DataColumn("Apt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnApt)
            Me.columnSCS_addr = New Global.System.Data.DataColumn("SCS_addr", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSCS_addr)
            Me.columnSysAddr = New Global.System.Data.DataColumn("SysAddr", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSysAddr)
            Me.columnDescri = New Global.System.Data.DataColumn("Descri", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescri)
            Me.columnTitle.MaxLength = 50
            Me.columnName.MaxLength = 50
            Me.columnSurname.MaxLength = 50
            Me.columnNote.MaxLength = 536870910
            Me.columnBlock.MaxLength = 10
            Me.columnFloor.MaxLength = 10
            Me.columnApt.MaxLength = 10
            Me.columnDescri.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewANA_MEMBER_TO_APTRow() As ANA_MEMBER_TO_APTRow
            Return CType(Me.NewRow,ANA_MEMBER_TO_APTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ANA_MEMBER_TO_APTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ANA_MEMBER_TO_APTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ANA_MEMBER_TO_APTRowChangedEvent) Is Nothing) Then
                RaiseEvent ANA_MEMBER_TO_APTRowChanged(Me, New ANA_MEMBER_TO_APTRowChangeEvent(CType(e.Row,ANA_MEMBER_TO_APTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ANA_MEMBER_TO_APTRowChangingEvent) Is Nothing) Then
                RaiseEvent ANA_MEMBER_TO_APTRowChanging(Me, New ANA_MEMBER_TO_APTRowChangeEvent(CType(e.Row,ANA_MEMBER_TO_APTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ANA_MEMBER_TO_APTRowDeletedEvent) Is Nothing) Then
                RaiseEvent ANA_MEMBER_TO_APTRowDeleted(Me, New ANA_MEMBER_TO_APTRowChangeEvent(CType(e.Row,ANA_MEMBER_TO_APTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ANA_MEMBER_TO_APTRowDeletingEvent) Is Nothing) Then
                RaiseEvent ANA_MEMBER_TO_APTRowDeleting(Me, New ANA_MEMBER_TO_APTRowChangeEvent(CType(e.Row,ANA_MEMBER_TO_APTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveANA_MEMBER_TO_APTRow(ByVal row As ANA_MEMBER_TO_APTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DataRub = New DataRub
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ANA_MEMBER_TO_APTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
        
        Private Sub ANA_MEMBER_TO_APTDataTable_ANA_MEMBER_TO_APTRowChanging(ByVal sender As Object, ByVal e As ANA_MEMBER_TO_APTRowChangeEvent) Handles Me.ANA_MEMBER_TO_APTRowChanging
            
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DATA_BADGEDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID_BADGE As Global.System.Data.DataColumn
        
        Private columnID_FUNCTION As Global.System.Data.DataColumn
        
        Private columnColore As Global.System.Data.DataColumn
        
        Private columnSysAddr As Global.System.Data.DataColumn
        
        Private columnDescri As Global.System.Data.DataColumn
        
        Private columnBlock As Global.System.Data.DataColumn
        
        Private columnFloor As Global.System.Data.DataColumn
        
        Private columnApt As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DATA_BADGE"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_BADGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_BADGE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_FUNCTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_FUNCTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ColoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SysAddrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSysAddr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescri
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BlockColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBlock
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FloorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFloor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnApt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DATA_BADGERow
            Get
                Return CType(Me.Rows(index),DATA_BADGERow)
            End Get
        End Property
        
        Public Event DATA_BADGERowChanging As DATA_BADGERowChangeEventHandler
        
        Public Event DATA_BADGERowChanged As DATA_BADGERowChangeEventHandler
        
        Public Event DATA_BADGERowDeleting As DATA_BADGERowChangeEventHandler
        
        Public Event DATA_BADGERowDeleted As DATA_BADGERowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDATA_BADGERow(ByVal row As DATA_BADGERow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDATA_BADGERow( _
                    ByVal ID_BADGE As String,  _
                    ByVal ID_FUNCTION As Short,  _
                    ByVal Colore As String,  _
                    ByVal SysAddr As Integer,  _
                    ByVal Descri As String,  _
                    ByVal Block As String,  _
                    ByVal Floor As String,  _
                    ByVal Apt As String) As DATA_BADGERow
            Dim rowDATA_BADGERow As DATA_BADGERow = CType(Me.NewRow,DATA_BADGERow)
            Dim columnValuesArray() As Object = New Object() {ID_BADGE, ID_FUNCTION, Colore, SysAddr, Descri, Block, Floor, Apt}
            rowDATA_BADGERow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDATA_BADGERow)
            Return rowDATA_BADGERow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DATA_BADGEDataTable = CType(MyBase.Clone,DATA_BADGEDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DATA_BADGEDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID_BADGE = MyBase.Columns("ID_BADGE")
            Me.columnID_FUNCTION = MyBase.Columns("ID_FUNCTION")
            Me.columnColore = MyBase.Columns("Colore")
            Me.columnSysAddr = MyBase.Columns("SysAddr")
            Me.columnDescri = MyBase.Columns("Descri")
            Me.columnBlock = MyBase.Columns("Block")
            Me.columnFloor = MyBase.Columns("Floor")
            Me.columnApt = MyBase.Columns("Apt")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID_BADGE = New Global.System.Data.DataColumn("ID_BADGE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_BADGE)
            Me.columnID_FUNCTION = New Global.System.Data.DataColumn("ID_FUNCTION", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_FUNCTION)
            Me.columnColore = New Global.System.Data.DataColumn("Colore", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColore)
            Me.columnSysAddr = New Global.System.Data.DataColumn("SysAddr", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSysAddr)
            Me.columnDescri = New Global.System.Data.DataColumn("Descri", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescri)
            Me.columnBlock = New Global.System.Data.DataColumn("Block", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBlock)
            Me.columnFloor = New Global.System.Data.DataColumn("Floor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFloor)
            Me.columnApt = New Global.System.Data.DataColumn("Apt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnApt)
            Me.columnID_BADGE.MaxLength = 24
            Me.columnColore.MaxLength = 50
            Me.columnDescri.MaxLength = 50
            Me.columnBlock.MaxLength = 10
            Me.columnFloor.MaxLength = 10
            Me.columnApt.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDATA_BADGERow() As DATA_BADGERow
            Return CType(Me.NewRow,DATA_BADGERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DATA_BADGERow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DATA_BADGERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DATA_BADGERowChangedEvent) Is Nothing) Then
                RaiseEvent DATA_BADGERowChanged(Me, New DATA_BADGERowChangeEvent(CType(e.Row,DATA_BADGERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DATA_BADGERowChangingEvent) Is Nothing) Then
                RaiseEvent DATA_BADGERowChanging(Me, New DATA_BADGERowChangeEvent(CType(e.Row,DATA_BADGERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DATA_BADGERowDeletedEvent) Is Nothing) Then
                RaiseEvent DATA_BADGERowDeleted(Me, New DATA_BADGERowChangeEvent(CType(e.Row,DATA_BADGERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DATA_BADGERowDeletingEvent) Is Nothing) Then
                RaiseEvent DATA_BADGERowDeleting(Me, New DATA_BADGERowChangeEvent(CType(e.Row,DATA_BADGERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDATA_BADGERow(ByVal row As DATA_BADGERow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
