Partial Public Class DataRub
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ANA_APTALL_BLOCKDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event ANA_APTALL_BLOCKRowDeleting As ANA_APTALL_BLOCKRowChangeEventHandler

        Public Event ANA_APTALL_BLOCKRowDeleted As ANA_APTALL_BLOCKRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddANA_APTALL_BLOCKRow(ByVal row As ANA_APTALL_BLOCKRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddANA_APTALL_BLOCKRow(ByVal parentANA_DESCRI_BLOCKRowByANA_DESCRI_BLOCKANA_APT1 As ANA_DESCRI_BLOCKRow) As ANA_APTALL_BLOCKRow
            Dim rowANA_APTALL_BLOCKRow As ANA_APTALL_BLOCKRow = CType(Me.NewRow,ANA_APTALL_BLOCKRow)
            Dim columnValuesArray() As Object = New Object() {Nothing}
            If (Not (parentANA_DESCRI_BLOCKRowByANA_DESCRI_BLOCKANA_APT1) Is Nothing) Then
                columnValuesArray(0) = parentANA_DESCRI_BLOCKRowByANA_DESCRI_BLOCKANA_APT1(0)
            End If
            rowANA_APTALL_BLOCKRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowANA_APTALL_BLOCKRow)
            Return rowANA_APTALL_BLOCKRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ANA_APTALL_BLOCKDataTable = CType(MyBase.Clone,ANA_APTALL_BLOCKDataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ANA_APTALL_BLOCKDataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnBlock = Me.Columns("Block")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnBlock = New Global.System.Data.DataColumn("Block", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnBlock)
            Me.columnBlock.MaxLength = 10
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewANA_APTALL_BLOCKRow() As ANA_APTALL_BLOCKRow
            Return CType(Me.NewRow,ANA_APTALL_BLOCKRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ANA_APTALL_BLOCKRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ANA_APTALL_BLOCKRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ANA_APTALL_BLOCKRowChangedEvent) Is Nothing) Then
                RaiseEvent ANA_APTALL_BLOCKRowChanged(Me, New ANA_APTALL_BLOCKRowChangeEvent(CType(e.Row,ANA_APTALL_BLOCKRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ANA_APTALL_BLOCKRowChangingEvent) Is Nothing) Then
                RaiseEvent ANA_APTALL_BLOCKRowChanging(Me, New ANA_APTALL_BLOCKRowChangeEvent(CType(e.Row,ANA_APTALL_BLOCKRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ANA_APTALL_BLOCKRowDeletedEvent) Is Nothing) Then
                RaiseEvent ANA_APTALL_BLOCKRowDeleted(Me, New ANA_APTALL_BLOCKRowChangeEvent(CType(e.Row,ANA_APTALL_BLOCKRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ANA_APTALL_BLOCKRowDeletingEvent) Is Nothing) Then
                RaiseEvent ANA_APTALL_BLOCKRowDeleting(Me, New ANA_APTALL_BLOCKRowChangeEvent(CType(e.Row,ANA_APTALL_BLOCKRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveANA_APTALL_BLOCKRow(ByVal row As ANA_APTALL_BLOCKRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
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
            attribute2.FixedValue = "ANA_APTALL_BLOCKDataTable"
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
    Public Class ANA_APTALL_BLOCK_FLOORDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnBlock As Global.System.Data.DataColumn
        
        Private columnFloor As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ANA_APTALL_BLOCK_FLOOR"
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ANA_APTALL_BLOCK_FLOORRow
            Get
                Return CType(Me.Rows(index),ANA_APTALL_BLOCK_FLOORRow)
            End Get
        End Property
        
        Public Event ANA_APTALL_BLOCK_FLOORRowChanging As ANA_APTALL_BLOCK_FLOORRowChangeEventHandler

        Public Event ANA_APTALL_BLOCK_FLOORRowChanged As ANA_APTALL_BLOCK_FLOORRowChangeEventHandler

        Public Event ANA_APTALL_BLOCK_FLOORRowDeleting As ANA_APTALL_BLOCK_FLOORRowChangeEventHandler

        Public Event ANA_APTALL_BLOCK_FLOORRowDeleted As ANA_APTALL_BLOCK_FLOORRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddANA_APTALL_BLOCK_FLOORRow(ByVal row As ANA_APTALL_BLOCK_FLOORRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddANA_APTALL_BLOCK_FLOORRow(ByVal parentANA_DESCRI_BLOCKRowByANA_DESCRI_BLOCKANA_APT2 As ANA_DESCRI_BLOCKRow, ByVal Floor As String) As ANA_APTALL_BLOCK_FLOORRow
            Dim rowANA_APTALL_BLOCK_FLOORRow As ANA_APTALL_BLOCK_FLOORRow = CType(Me.NewRow,ANA_APTALL_BLOCK_FLOORRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Floor}
            If (Not (parentANA_DESCRI_BLOCKRowByANA_DESCRI_BLOCKANA_APT2) Is Nothing) Then
                columnValuesArray(0) = parentANA_DESCRI_BLOCKRowByANA_DESCRI_BLOCKANA_APT2(0)
            End If
            rowANA_APTALL_BLOCK_FLOORRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowANA_APTALL_BLOCK_FLOORRow)
            Return rowANA_APTALL_BLOCK_FLOORRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ANA_APTALL_BLOCK_FLOORDataTable = CType(MyBase.Clone,ANA_APTALL_BLOCK_FLOORDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ANA_APTALL_BLOCK_FLOORDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnBlock = MyBase.Columns("Block")
            Me.columnFloor = MyBase.Columns("Floor")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnBlock = New Global.System.Data.DataColumn("Block", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBlock)
            Me.columnFloor = New Global.System.Data.DataColumn("Floor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFloor)
            Me.columnBlock.MaxLength = 10
            Me.columnFloor.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewANA_APTALL_BLOCK_FLOORRow() As ANA_APTALL_BLOCK_FLOORRow
            Return CType(Me.NewRow,ANA_APTALL_BLOCK_FLOORRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ANA_APTALL_BLOCK_FLOORRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ANA_APTALL_BLOCK_FLOORRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ANA_APTALL_BLOCK_FLOORRowChangedEvent) Is Nothing) Then
                RaiseEvent ANA_APTALL_BLOCK_FLOORRowChanged(Me, New ANA_APTALL_BLOCK_FLOORRowChangeEvent(CType(e.Row,ANA_APTALL_BLOCK_FLOORRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ANA_APTALL_BLOCK_FLOORRowChangingEvent) Is Nothing) Then
                RaiseEvent ANA_APTALL_BLOCK_FLOORRowChanging(Me, New ANA_APTALL_BLOCK_FLOORRowChangeEvent(CType(e.Row,ANA_APTALL_BLOCK_FLOORRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ANA_APTALL_BLOCK_FLOORRowDeletedEvent) Is Nothing) Then
                RaiseEvent ANA_APTALL_BLOCK_FLOORRowDeleted(Me, New ANA_APTALL_BLOCK_FLOORRowChangeEvent(CType(e.Row,ANA_APTALL_BLOCK_FLOORRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ANA_APTALL_BLOCK_FLOORRowDeletingEvent) Is Nothing) Then
                RaiseEvent ANA_APTALL_BLOCK_FLOORRowDeleting(Me, New ANA_APTALL_BLOCK_FLOORRowChangeEvent(CType(e.Row,ANA_APTALL_BLOCK_FLOORRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveANA_APTALL_BLOCK_FLOORRow(ByVal row As ANA_APTALL_BLOCK_FLOORRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataRub = New DataRub()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ANA_APTALL_BLOCK_FLOORDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ANA_APTRow
        Inherits Global.System.Data.DataRow
        
        Private tableANA_APT As ANA_APTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableANA_APT = CType(Me.Table,ANA_APTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_APT() As Global.System.Guid
            Get
                Return CType(Me(Me.tableANA_APT.ID_APTColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableANA_APT.ID_APTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Block() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_APT.BlockColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Block' nella tabella 'ANA_APT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_APT.BlockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Floor() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_APT.FloorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Floor' nella tabella 'ANA_APT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_APT.FloorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Apt() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_APT.AptColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Apt' nella tabella 'ANA_APT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_APT.AptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SCS_addr() As Short
            Get
                Try 
                    Return CType(Me(Me.tableANA_APT.SCS_addrColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SCS_addr' nella tabella 'ANA_APT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_APT.SCS_addrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SysAddr() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableANA_APT.SysAddrColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SysAddr' nella tabella 'ANA_APT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_APT.SysAddrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_APT_TYPE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableANA_APT.ID_APT_TYPEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ID_APT_TYPE' nella tabella 'ANA_APT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_APT.ID_APT_TYPEColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
