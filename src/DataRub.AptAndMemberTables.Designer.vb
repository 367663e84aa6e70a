Option Strict Off
Option Explicit On

Partial Public Class DataRub
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ANA_APTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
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
        Public ReadOnly Property ID_APT_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_APT_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MsgTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMsgText
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MsgVocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMsgVoc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PublicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPublic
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ANA_APTRow
            Get
                Return CType(Me.Rows(index),ANA_APTRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddANA_APTRow(ByVal row As ANA_APTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddANA_APTRow(ByVal ID_APT As System.Guid, ByVal parentANA_DESCRI_BLOCKRowByANA_DESCRI_BLOCKANA_APT As ANA_DESCRI_BLOCKRow, ByVal Floor As String, ByVal Apt As String, ByVal SCS_addr As Short, ByVal SysAddr As Integer, ByVal parentANA_APT_TYPERowByANA_APT_TYPEANA_APT As ANA_APT_TYPERow, ByVal MsgText As String, ByVal MsgVoc As String, ByVal Note As String, ByVal _Public As Boolean, ByVal Descri As String) As ANA_APTRow
            Dim rowANA_APTRow As ANA_APTRow = CType(Me.NewRow,ANA_APTRow)
            Dim columnValuesArray() As Object = New Object() {ID_APT, Nothing, Floor, Apt, SCS_addr, SysAddr, Nothing, MsgText, MsgVoc, Note, _Public, Descri}
            If (Not (parentANA_DESCRI_BLOCKRowByANA_DESCRI_BLOCKANA_APT) Is Nothing) Then
                columnValuesArray(1) = parentANA_DESCRI_BLOCKRowByANA_DESCRI_BLOCKANA_APT(0)
            End If
            If (Not (parentANA_APT_TYPERowByANA_APT_TYPEANA_APT) Is Nothing) Then
                columnValuesArray(6) = parentANA_APT_TYPERowByANA_APT_TYPEANA_APT(0)
            End If
            rowANA_APTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowANA_APTRow)
            Return rowANA_APTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID_APT(ByVal ID_APT As System.Guid) As ANA_APTRow
            Return CType(Me.Rows.Find(New Object() {ID_APT}),ANA_APTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ANA_APTDataTable = CType(MyBase.Clone,ANA_APTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ANA_APTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID_APT = MyBase.Columns("ID_APT")
            Me.columnBlock = MyBase.Columns("Block")
            Me.columnFloor = MyBase.Columns("Floor")
            Me.columnApt = MyBase.Columns("Apt")
            Me.columnSCS_addr = MyBase.Columns("SCS_addr")
            Me.columnSysAddr = MyBase.Columns("SysAddr")
            Me.columnID_APT_TYPE = MyBase.Columns("ID_APT_TYPE")
            Me.columnMsgText = MyBase.Columns("MsgText")
            Me.columnMsgVoc = MyBase.Columns("MsgVoc")
            Me.columnNote = MyBase.Columns("Note")
            Me.columnPublic = MyBase.Columns("Public")
            Me.columnDescri = MyBase.Columns("Descri")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID_APT = New Global.System.Data.DataColumn("ID_APT", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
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
            Me.columnID_APT_TYPE = New Global.System.Data.DataColumn("ID_APT_TYPE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_APT_TYPE)
            Me.columnMsgText = New Global.System.Data.DataColumn("MsgText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMsgText)
            Me.columnMsgVoc = New Global.System.Data.DataColumn("MsgVoc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMsgVoc)
            Me.columnNote = New Global.System.Data.DataColumn("Note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNote)
            Me.columnPublic = New Global.System.Data.DataColumn("Public", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.columnPublic.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "PublicColumn")
            Me.columnPublic.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnPublic")
            Me.columnPublic.ExtendedProperties.Add("Generator_UserColumnName", "Public")
            MyBase.Columns.Add(Me.columnPublic)
            Me.columnDescri = New Global.System.Data.DataColumn("Descri", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescri)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID_APT}, true))
            Me.columnID_APT.AllowDBNull = false
            Me.columnID_APT.Unique = true
            Me.columnBlock.MaxLength = 10
            Me.columnFloor.MaxLength = 10
            Me.columnApt.MaxLength = 10
            Me.columnMsgText.MaxLength = 50
            Me.columnMsgVoc.MaxLength = 50
            Me.columnNote.MaxLength = 50
            Me.columnDescri.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewANA_APTRow() As ANA_APTRow
            Return CType(Me.NewRow,ANA_APTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ANA_APTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ANA_APTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ANA_APTRowChangedEvent) Is Nothing) Then
                RaiseEvent ANA_APTRowChanged(Me, New ANA_APTRowChangeEvent(CType(e.Row,ANA_APTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ANA_APTRowChangingEvent) Is Nothing) Then
                RaiseEvent ANA_APTRowChanging(Me, New ANA_APTRowChangeEvent(CType(e.Row,ANA_APTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ANA_APTRowDeletedEvent) Is Nothing) Then
                RaiseEvent ANA_APTRowDeleted(Me, New ANA_APTRowChangeEvent(CType(e.Row,ANA_APTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ANA_APTRowDeletingEvent) Is Nothing) Then
                RaiseEvent ANA_APTRowDeleting(Me, New ANA_APTRowChangeEvent(CType(e.Row,ANA_APTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveANA_APTRow(ByVal row As ANA_APTRow)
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
            attribute2.FixedValue = "ANA_APTDataTable"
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
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ANA_MEMBERDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID_MEMBER As Global.System.Data.DataColumn
        
        Private columnIndex As Global.System.Data.DataColumn
        
        Private columnTitle As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnSurname As Global.System.Data.DataColumn
        
        Private columnNote As Global.System.Data.DataColumn
        
        Private columnPublic As Global.System.Data.DataColumn
        
        Private columnID_MEMBER_TYPE As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ANA_MEMBER"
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
        Public ReadOnly Property ID_MEMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_MEMBER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndex
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SurnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSurname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PublicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPublic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_MEMBER_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_MEMBER_TYPE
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ANA_MEMBERRow
            Get
                Return CType(Me.Rows(index),ANA_MEMBERRow)
            End Get
        End Property
        
        Public Event ANA_MEMBERRowChanging As ANA_MEMBERRowChangeEventHandler
        
        Public Event ANA_MEMBERRowChanged As ANA_MEMBERRowChangeEventHandler
        
        Public Event ANA_MEMBERRowDeleting As ANA_MEMBERRowChangeEventHandler
        
        Public Event ANA_MEMBERRowDeleted As ANA_MEMBERRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddANA_MEMBERRow(ByVal row As ANA_MEMBERRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddANA_MEMBERRow(ByVal ID_MEMBER As System.Guid, ByVal Index As Byte, ByVal Title As String, ByVal Name As String, ByVal Surname As String, ByVal Note As String, ByVal _Public As Boolean, ByVal parentANA_MEMBER_TYPERowByANA_MEMBER_TYPE_ANA_MEMBER As ANA_MEMBER_TYPERow) As ANA_MEMBERRow
            Dim rowANA_MEMBERRow As ANA_MEMBERRow = CType(Me.NewRow,ANA_MEMBERRow)
            Dim columnValuesArray() As Object = New Object() {ID_MEMBER, Index, Title, Name, Surname, Note, _Public, Nothing}
            If (Not (parentANA_MEMBER_TYPERowByANA_MEMBER_TYPE_ANA_MEMBER) Is Nothing) Then
                columnValuesArray(7) = parentANA_MEMBER_TYPERowByANA_MEMBER_TYPE_ANA_MEMBER(0)
            End If
            rowANA_MEMBERRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowANA_MEMBERRow)
            Return rowANA_MEMBERRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID_MEMBER(ByVal ID_MEMBER As System.Guid) As ANA_MEMBERRow
            Return CType(Me.Rows.Find(New Object() {ID_MEMBER}),ANA_MEMBERRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ANA_MEMBERDataTable = CType(MyBase.Clone,ANA_MEMBERDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ANA_MEMBERDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID_MEMBER = MyBase.Columns("ID_MEMBER")
            Me.columnIndex = MyBase.Columns("Index")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnName = MyBase.Columns("Name")
            Me.columnSurname = MyBase.Columns("Surname")
            Me.columnNote = MyBase.Columns("Note")
            Me.columnPublic = MyBase.Columns("Public")
            Me.columnID_MEMBER_TYPE = MyBase.Columns("ID_MEMBER_TYPE")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID_MEMBER = New Global.System.Data.DataColumn("ID_MEMBER", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_MEMBER)
            Me.columnIndex = New Global.System.Data.DataColumn("Index", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnSurname = New Global.System.Data.DataColumn("Surname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurname)
            Me.columnNote = New Global.System.Data.DataColumn("Note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNote)
            Me.columnPublic = New Global.System.Data.DataColumn("Public", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.columnPublic.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "PublicColumn")
            Me.columnPublic.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnPublic")
            Me.columnPublic.ExtendedProperties.Add("Generator_UserColumnName", "Public")
            MyBase.Columns.Add(Me.columnPublic)
            Me.columnID_MEMBER_TYPE = New Global.System.Data.DataColumn("ID_MEMBER_TYPE", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_MEMBER_TYPE)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID_MEMBER}, true))
            Me.columnID_MEMBER.AllowDBNull = false
            Me.columnID_MEMBER.Unique = true
            Me.columnTitle.MaxLength = 50
            Me.columnName.MaxLength = 50
            Me.columnSurname.MaxLength = 50
            Me.columnNote.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewANA_MEMBERRow() As ANA_MEMBERRow
            Return CType(Me.NewRow,ANA_MEMBERRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ANA_MEMBERRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ANA_MEMBERRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ANA_MEMBERRowChangedEvent) Is Nothing) Then
                RaiseEvent ANA_MEMBERRowChanged(Me, New ANA_MEMBERRowChangeEvent(CType(e.Row,ANA_MEMBERRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
