Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 System.Serializable(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.ComponentModel.ToolboxItem(true),  _
 System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 System.Xml.Serialization.XmlRootAttribute("NorthwindDataSet"),  _
 System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class NorthwindDataSet
    Inherits System.Data.DataSet

    Private table产品 As 产品DataTable

    Private table订单 As 订单DataTable

    Private table供应商 As 供应商DataTable

    Private table客户 As 客户DataTable

    Private table雇员 As 雇员DataTable

    Private table类别 As 类别DataTable

    Private relation客户订单 As System.Data.DataRelation

    Private _schemaSerializationMode As System.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(System.String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As System.Data.DataSet = New System.Data.DataSet()
            ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("产品")) Is Nothing) Then
                MyBase.Tables.Add(New 产品DataTable(ds.Tables("产品")))
            End If
            If (Not (ds.Tables("订单")) Is Nothing) Then
                MyBase.Tables.Add(New 订单DataTable(ds.Tables("订单")))
            End If
            If (Not (ds.Tables("供应商")) Is Nothing) Then
                MyBase.Tables.Add(New 供应商DataTable(ds.Tables("供应商")))
            End If
            If (Not (ds.Tables("客户")) Is Nothing) Then
                MyBase.Tables.Add(New 客户DataTable(ds.Tables("客户")))
            End If
            If (Not (ds.Tables("雇员")) Is Nothing) Then
                MyBase.Tables.Add(New 雇员DataTable(ds.Tables("雇员")))
            End If
            If (Not (ds.Tables("类别")) Is Nothing) Then
                MyBase.Tables.Add(New 类别DataTable(ds.Tables("类别")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 产品() As 产品DataTable
        Get
            Return Me.table产品
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 订单() As 订单DataTable
        Get
            Return Me.table订单
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 供应商() As 供应商DataTable
        Get
            Return Me.table供应商
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 客户() As 客户DataTable
        Get
            Return Me.table客户
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 雇员() As 雇员DataTable
        Get
            Return Me.table雇员
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 类别() As 类别DataTable
        Get
            Return Me.table类别
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.ComponentModel.BrowsableAttribute(true),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As System.Data.DataSet
        Dim cln As NorthwindDataSet = CType(MyBase.Clone,NorthwindDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As System.Data.DataSet = New System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("产品")) Is Nothing) Then
                MyBase.Tables.Add(New 产品DataTable(ds.Tables("产品")))
            End If
            If (Not (ds.Tables("订单")) Is Nothing) Then
                MyBase.Tables.Add(New 订单DataTable(ds.Tables("订单")))
            End If
            If (Not (ds.Tables("供应商")) Is Nothing) Then
                MyBase.Tables.Add(New 供应商DataTable(ds.Tables("供应商")))
            End If
            If (Not (ds.Tables("客户")) Is Nothing) Then
                MyBase.Tables.Add(New 客户DataTable(ds.Tables("客户")))
            End If
            If (Not (ds.Tables("雇员")) Is Nothing) Then
                MyBase.Tables.Add(New 雇员DataTable(ds.Tables("雇员")))
            End If
            If (Not (ds.Tables("类别")) Is Nothing) Then
                MyBase.Tables.Add(New 类别DataTable(ds.Tables("类别")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
        Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.table产品 = CType(MyBase.Tables("产品"),产品DataTable)
        If (initTable = true) Then
            If (Not (Me.table产品) Is Nothing) Then
                Me.table产品.InitVars
            End If
        End If
        Me.table订单 = CType(MyBase.Tables("订单"),订单DataTable)
        If (initTable = true) Then
            If (Not (Me.table订单) Is Nothing) Then
                Me.table订单.InitVars
            End If
        End If
        Me.table供应商 = CType(MyBase.Tables("供应商"),供应商DataTable)
        If (initTable = true) Then
            If (Not (Me.table供应商) Is Nothing) Then
                Me.table供应商.InitVars
            End If
        End If
        Me.table客户 = CType(MyBase.Tables("客户"),客户DataTable)
        If (initTable = true) Then
            If (Not (Me.table客户) Is Nothing) Then
                Me.table客户.InitVars
            End If
        End If
        Me.table雇员 = CType(MyBase.Tables("雇员"),雇员DataTable)
        If (initTable = true) Then
            If (Not (Me.table雇员) Is Nothing) Then
                Me.table雇员.InitVars
            End If
        End If
        Me.table类别 = CType(MyBase.Tables("类别"),类别DataTable)
        If (initTable = true) Then
            If (Not (Me.table类别) Is Nothing) Then
                Me.table类别.InitVars
            End If
        End If
        Me.relation客户订单 = Me.Relations("客户订单")
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "NorthwindDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/NorthwindDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.table产品 = New 产品DataTable()
        MyBase.Tables.Add(Me.table产品)
        Me.table订单 = New 订单DataTable()
        MyBase.Tables.Add(Me.table订单)
        Me.table供应商 = New 供应商DataTable()
        MyBase.Tables.Add(Me.table供应商)
        Me.table客户 = New 客户DataTable()
        MyBase.Tables.Add(Me.table客户)
        Me.table雇员 = New 雇员DataTable()
        MyBase.Tables.Add(Me.table雇员)
        Me.table类别 = New 类别DataTable()
        MyBase.Tables.Add(Me.table类别)
        Me.relation客户订单 = New System.Data.DataRelation("客户订单", New System.Data.DataColumn() {Me.table客户.客户IDColumn}, New System.Data.DataColumn() {Me.table订单.客户IDColumn}, false)
        Me.Relations.Add(Me.relation客户订单)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize产品() As Boolean
        Return false
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize订单() As Boolean
        Return false
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize供应商() As Boolean
        Return false
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize客户() As Boolean
        Return false
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize雇员() As Boolean
        Return false
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize类别() As Boolean
        Return false
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
        Dim ds As NorthwindDataSet = New NorthwindDataSet()
        Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
        Dim any As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
            Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
            Try
                Dim schema As System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub 产品RowChangeEventHandler(ByVal sender As Object, ByVal e As 产品RowChangeEvent)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub 供应商RowChangeEventHandler(ByVal sender As Object, ByVal e As 供应商RowChangeEvent)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub 客户RowChangeEventHandler(ByVal sender As Object, ByVal e As 客户RowChangeEvent)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub 类别RowChangeEventHandler(ByVal sender As Object, ByVal e As 类别RowChangeEvent)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub 订单RowChangeEventHandler(ByVal sender As Object, ByVal e As 订单RowChangeEvent)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub 雇员RowChangeEventHandler(ByVal sender As Object, ByVal e As 雇员RowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class 产品DataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        Private column产品名称 As System.Data.DataColumn

        Private column供应商 As System.Data.DataColumn

        Private column单价 As System.Data.DataColumn

        Private column订购量 As System.Data.DataColumn

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "产品"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As System.Data.DataTable)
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

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 产品名称Column() As System.Data.DataColumn
            Get
                Return Me.column产品名称
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 供应商Column() As System.Data.DataColumn
            Get
                Return Me.column供应商
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 单价Column() As System.Data.DataColumn
            Get
                Return Me.column单价
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 订购量Column() As System.Data.DataColumn
            Get
                Return Me.column订购量
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As 产品Row
            Get
                Return CType(Me.Rows(index),产品Row)
            End Get
        End Property

        Public Event 产品RowChanging As 产品RowChangeEventHandler

        Public Event 产品RowChanged As 产品RowChangeEventHandler

        Public Event 产品RowDeleting As 产品RowChangeEventHandler

        Public Event 产品RowDeleted As 产品RowChangeEventHandler

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Add产品Row(ByVal row As 产品Row)
            Me.Rows.Add(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Add产品Row(ByVal 产品名称 As String, ByVal 供应商 As String, ByVal 单价 As Decimal, ByVal 订购量 As Short) As 产品Row
            Dim row产品Row As 产品Row = CType(Me.NewRow,产品Row)
            Dim columnValuesArray() As Object = New Object() {产品名称, 供应商, 单价, 订购量}
            row产品Row.ItemArray = columnValuesArray
            Me.Rows.Add(row产品Row)
            Return row产品Row
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As 产品DataTable = CType(MyBase.Clone,产品DataTable)
            cln.InitVars
            Return cln
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New 产品DataTable()
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.column产品名称 = MyBase.Columns("产品名称")
            Me.column供应商 = MyBase.Columns("供应商")
            Me.column单价 = MyBase.Columns("单价")
            Me.column订购量 = MyBase.Columns("订购量")
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.column产品名称 = New System.Data.DataColumn("产品名称", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column产品名称)
            Me.column供应商 = New System.Data.DataColumn("供应商", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column供应商)
            Me.column单价 = New System.Data.DataColumn("单价", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column单价)
            Me.column订购量 = New System.Data.DataColumn("订购量", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column订购量)
            Me.column产品名称.MaxLength = 40
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function New产品Row() As 产品Row
            Return CType(Me.NewRow,产品Row)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New 产品Row(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(产品Row)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.产品RowChangedEvent) Is Nothing) Then
                RaiseEvent 产品RowChanged(Me, New 产品RowChangeEvent(CType(e.Row,产品Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.产品RowChangingEvent) Is Nothing) Then
                RaiseEvent 产品RowChanging(Me, New 产品RowChangeEvent(CType(e.Row,产品Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.产品RowDeletedEvent) Is Nothing) Then
                RaiseEvent 产品RowDeleted(Me, New 产品RowChangeEvent(CType(e.Row,产品Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.产品RowDeletingEvent) Is Nothing) Then
                RaiseEvent 产品RowDeleting(Me, New 产品RowChangeEvent(CType(e.Row,产品Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Remove产品Row(ByVal row As 产品Row)
            Me.Rows.Remove(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NorthwindDataSet = New NorthwindDataSet()
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "产品DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class 订单DataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        Private column订单ID As System.Data.DataColumn

        Private column客户ID As System.Data.DataColumn

        Private column雇员ID As System.Data.DataColumn

        Private column订购日期 As System.Data.DataColumn

        Private column到货日期 As System.Data.DataColumn

        Private column发货日期 As System.Data.DataColumn

        Private column运货商 As System.Data.DataColumn

        Private column运货费 As System.Data.DataColumn

        Private column货主名称 As System.Data.DataColumn

        Private column货主地址 As System.Data.DataColumn

        Private column货主城市 As System.Data.DataColumn

        Private column货主地区 As System.Data.DataColumn

        Private column货主邮政编码 As System.Data.DataColumn

        Private column货主国家 As System.Data.DataColumn

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "订单"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As System.Data.DataTable)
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

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 订单IDColumn() As System.Data.DataColumn
            Get
                Return Me.column订单ID
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 客户IDColumn() As System.Data.DataColumn
            Get
                Return Me.column客户ID
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 雇员IDColumn() As System.Data.DataColumn
            Get
                Return Me.column雇员ID
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 订购日期Column() As System.Data.DataColumn
            Get
                Return Me.column订购日期
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 到货日期Column() As System.Data.DataColumn
            Get
                Return Me.column到货日期
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 发货日期Column() As System.Data.DataColumn
            Get
                Return Me.column发货日期
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 运货商Column() As System.Data.DataColumn
            Get
                Return Me.column运货商
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 运货费Column() As System.Data.DataColumn
            Get
                Return Me.column运货费
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 货主名称Column() As System.Data.DataColumn
            Get
                Return Me.column货主名称
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 货主地址Column() As System.Data.DataColumn
            Get
                Return Me.column货主地址
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 货主城市Column() As System.Data.DataColumn
            Get
                Return Me.column货主城市
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 货主地区Column() As System.Data.DataColumn
            Get
                Return Me.column货主地区
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 货主邮政编码Column() As System.Data.DataColumn
            Get
                Return Me.column货主邮政编码
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 货主国家Column() As System.Data.DataColumn
            Get
                Return Me.column货主国家
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As 订单Row
            Get
                Return CType(Me.Rows(index),订单Row)
            End Get
        End Property

        Public Event 订单RowChanging As 订单RowChangeEventHandler

        Public Event 订单RowChanged As 订单RowChangeEventHandler

        Public Event 订单RowDeleting As 订单RowChangeEventHandler

        Public Event 订单RowDeleted As 订单RowChangeEventHandler

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Add订单Row(ByVal row As 订单Row)
            Me.Rows.Add(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Add订单Row(ByVal parent客户RowBy客户订单 As 客户Row, ByVal 雇员ID As Integer, ByVal 订购日期 As Date, ByVal 到货日期 As Date, ByVal 发货日期 As Date, ByVal 运货商 As Integer, ByVal 运货费 As Decimal, ByVal 货主名称 As String, ByVal 货主地址 As String, ByVal 货主城市 As String, ByVal 货主地区 As String, ByVal 货主邮政编码 As String, ByVal 货主国家 As String) As 订单Row
            Dim row订单Row As 订单Row = CType(Me.NewRow,订单Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, 雇员ID, 订购日期, 到货日期, 发货日期, 运货商, 运货费, 货主名称, 货主地址, 货主城市, 货主地区, 货主邮政编码, 货主国家}
            If (Not (parent客户RowBy客户订单) Is Nothing) Then
                columnValuesArray(1) = parent客户RowBy客户订单(0)
            End If
            row订单Row.ItemArray = columnValuesArray
            Me.Rows.Add(row订单Row)
            Return row订单Row
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBy订单ID(ByVal 订单ID As Integer) As 订单Row
            Return CType(Me.Rows.Find(New Object() {订单ID}),订单Row)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As 订单DataTable = CType(MyBase.Clone,订单DataTable)
            cln.InitVars
            Return cln
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New 订单DataTable()
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.column订单ID = MyBase.Columns("订单ID")
            Me.column客户ID = MyBase.Columns("客户ID")
            Me.column雇员ID = MyBase.Columns("雇员ID")
            Me.column订购日期 = MyBase.Columns("订购日期")
            Me.column到货日期 = MyBase.Columns("到货日期")
            Me.column发货日期 = MyBase.Columns("发货日期")
            Me.column运货商 = MyBase.Columns("运货商")
            Me.column运货费 = MyBase.Columns("运货费")
            Me.column货主名称 = MyBase.Columns("货主名称")
            Me.column货主地址 = MyBase.Columns("货主地址")
            Me.column货主城市 = MyBase.Columns("货主城市")
            Me.column货主地区 = MyBase.Columns("货主地区")
            Me.column货主邮政编码 = MyBase.Columns("货主邮政编码")
            Me.column货主国家 = MyBase.Columns("货主国家")
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.column订单ID = New System.Data.DataColumn("订单ID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column订单ID)
            Me.column客户ID = New System.Data.DataColumn("客户ID", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column客户ID)
            Me.column雇员ID = New System.Data.DataColumn("雇员ID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column雇员ID)
            Me.column订购日期 = New System.Data.DataColumn("订购日期", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column订购日期)
            Me.column到货日期 = New System.Data.DataColumn("到货日期", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column到货日期)
            Me.column发货日期 = New System.Data.DataColumn("发货日期", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column发货日期)
            Me.column运货商 = New System.Data.DataColumn("运货商", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column运货商)
            Me.column运货费 = New System.Data.DataColumn("运货费", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column运货费)
            Me.column货主名称 = New System.Data.DataColumn("货主名称", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column货主名称)
            Me.column货主地址 = New System.Data.DataColumn("货主地址", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column货主地址)
            Me.column货主城市 = New System.Data.DataColumn("货主城市", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column货主城市)
            Me.column货主地区 = New System.Data.DataColumn("货主地区", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column货主地区)
            Me.column货主邮政编码 = New System.Data.DataColumn("货主邮政编码", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column货主邮政编码)
            Me.column货主国家 = New System.Data.DataColumn("货主国家", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column货主国家)
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.column订单ID}, true))
            Me.column订单ID.AutoIncrement = true
            Me.column订单ID.AutoIncrementSeed = -1
            Me.column订单ID.AutoIncrementStep = -1
            Me.column订单ID.AllowDBNull = false
            Me.column订单ID.Unique = true
            Me.column客户ID.MaxLength = 5
            Me.column货主名称.MaxLength = 40
            Me.column货主地址.MaxLength = 60
            Me.column货主城市.MaxLength = 15
            Me.column货主地区.MaxLength = 15
            Me.column货主邮政编码.MaxLength = 10
            Me.column货主国家.MaxLength = 15
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function New订单Row() As 订单Row
            Return CType(Me.NewRow,订单Row)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New 订单Row(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(订单Row)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.订单RowChangedEvent) Is Nothing) Then
                RaiseEvent 订单RowChanged(Me, New 订单RowChangeEvent(CType(e.Row,订单Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.订单RowChangingEvent) Is Nothing) Then
                RaiseEvent 订单RowChanging(Me, New 订单RowChangeEvent(CType(e.Row,订单Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.订单RowDeletedEvent) Is Nothing) Then
                RaiseEvent 订单RowDeleted(Me, New 订单RowChangeEvent(CType(e.Row,订单Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.订单RowDeletingEvent) Is Nothing) Then
                RaiseEvent 订单RowDeleting(Me, New 订单RowChangeEvent(CType(e.Row,订单Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Remove订单Row(ByVal row As 订单Row)
            Me.Rows.Remove(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NorthwindDataSet = New NorthwindDataSet()
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "订单DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class 供应商DataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        Private column供应商ID As System.Data.DataColumn

        Private column公司名称 As System.Data.DataColumn

        Private column联系人姓名 As System.Data.DataColumn

        Private column联系人职务 As System.Data.DataColumn

        Private column地址 As System.Data.DataColumn

        Private column城市 As System.Data.DataColumn

        Private column地区 As System.Data.DataColumn

        Private column邮政编码 As System.Data.DataColumn

        Private column国家 As System.Data.DataColumn

        Private column电话 As System.Data.DataColumn

        Private column传真 As System.Data.DataColumn

        Private column主页 As System.Data.DataColumn

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "供应商"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As System.Data.DataTable)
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

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 供应商IDColumn() As System.Data.DataColumn
            Get
                Return Me.column供应商ID
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 公司名称Column() As System.Data.DataColumn
            Get
                Return Me.column公司名称
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 联系人姓名Column() As System.Data.DataColumn
            Get
                Return Me.column联系人姓名
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 联系人职务Column() As System.Data.DataColumn
            Get
                Return Me.column联系人职务
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 地址Column() As System.Data.DataColumn
            Get
                Return Me.column地址
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 城市Column() As System.Data.DataColumn
            Get
                Return Me.column城市
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 地区Column() As System.Data.DataColumn
            Get
                Return Me.column地区
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 邮政编码Column() As System.Data.DataColumn
            Get
                Return Me.column邮政编码
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 国家Column() As System.Data.DataColumn
            Get
                Return Me.column国家
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 电话Column() As System.Data.DataColumn
            Get
                Return Me.column电话
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 传真Column() As System.Data.DataColumn
            Get
                Return Me.column传真
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 主页Column() As System.Data.DataColumn
            Get
                Return Me.column主页
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As 供应商Row
            Get
                Return CType(Me.Rows(index),供应商Row)
            End Get
        End Property

        Public Event 供应商RowChanging As 供应商RowChangeEventHandler

        Public Event 供应商RowChanged As 供应商RowChangeEventHandler

        Public Event 供应商RowDeleting As 供应商RowChangeEventHandler

        Public Event 供应商RowDeleted As 供应商RowChangeEventHandler

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Add供应商Row(ByVal row As 供应商Row)
            Me.Rows.Add(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Add供应商Row(ByVal 公司名称 As String, ByVal 联系人姓名 As String, ByVal 联系人职务 As String, ByVal 地址 As String, ByVal 城市 As String, ByVal 地区 As String, ByVal 邮政编码 As String, ByVal 国家 As String, ByVal 电话 As String, ByVal 传真 As String, ByVal 主页 As String) As 供应商Row
            Dim row供应商Row As 供应商Row = CType(Me.NewRow,供应商Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, 公司名称, 联系人姓名, 联系人职务, 地址, 城市, 地区, 邮政编码, 国家, 电话, 传真, 主页}
            row供应商Row.ItemArray = columnValuesArray
            Me.Rows.Add(row供应商Row)
            Return row供应商Row
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBy供应商ID(ByVal 供应商ID As Integer) As 供应商Row
            Return CType(Me.Rows.Find(New Object() {供应商ID}),供应商Row)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As 供应商DataTable = CType(MyBase.Clone,供应商DataTable)
            cln.InitVars
            Return cln
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New 供应商DataTable()
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.column供应商ID = MyBase.Columns("供应商ID")
            Me.column公司名称 = MyBase.Columns("公司名称")
            Me.column联系人姓名 = MyBase.Columns("联系人姓名")
            Me.column联系人职务 = MyBase.Columns("联系人职务")
            Me.column地址 = MyBase.Columns("地址")
            Me.column城市 = MyBase.Columns("城市")
            Me.column地区 = MyBase.Columns("地区")
            Me.column邮政编码 = MyBase.Columns("邮政编码")
            Me.column国家 = MyBase.Columns("国家")
            Me.column电话 = MyBase.Columns("电话")
            Me.column传真 = MyBase.Columns("传真")
            Me.column主页 = MyBase.Columns("主页")
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.column供应商ID = New System.Data.DataColumn("供应商ID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column供应商ID)
            Me.column公司名称 = New System.Data.DataColumn("公司名称", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公司名称)
            Me.column联系人姓名 = New System.Data.DataColumn("联系人姓名", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column联系人姓名)
            Me.column联系人职务 = New System.Data.DataColumn("联系人职务", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column联系人职务)
            Me.column地址 = New System.Data.DataColumn("地址", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column地址)
            Me.column城市 = New System.Data.DataColumn("城市", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column城市)
            Me.column地区 = New System.Data.DataColumn("地区", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column地区)
            Me.column邮政编码 = New System.Data.DataColumn("邮政编码", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column邮政编码)
            Me.column国家 = New System.Data.DataColumn("国家", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column国家)
            Me.column电话 = New System.Data.DataColumn("电话", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column电话)
            Me.column传真 = New System.Data.DataColumn("传真", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column传真)
            Me.column主页 = New System.Data.DataColumn("主页", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column主页)
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.column供应商ID}, true))
            Me.column供应商ID.AutoIncrement = true
            Me.column供应商ID.AutoIncrementSeed = -1
            Me.column供应商ID.AutoIncrementStep = -1
            Me.column供应商ID.AllowDBNull = false
            Me.column供应商ID.Unique = true
            Me.column公司名称.MaxLength = 40
            Me.column联系人姓名.MaxLength = 30
            Me.column联系人职务.MaxLength = 30
            Me.column地址.MaxLength = 60
            Me.column城市.MaxLength = 15
            Me.column地区.MaxLength = 15
            Me.column邮政编码.MaxLength = 10
            Me.column国家.MaxLength = 15
            Me.column电话.MaxLength = 24
            Me.column传真.MaxLength = 24
            Me.column主页.MaxLength = 536870910
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function New供应商Row() As 供应商Row
            Return CType(Me.NewRow,供应商Row)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New 供应商Row(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(供应商Row)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.供应商RowChangedEvent) Is Nothing) Then
                RaiseEvent 供应商RowChanged(Me, New 供应商RowChangeEvent(CType(e.Row,供应商Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.供应商RowChangingEvent) Is Nothing) Then
                RaiseEvent 供应商RowChanging(Me, New 供应商RowChangeEvent(CType(e.Row,供应商Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.供应商RowDeletedEvent) Is Nothing) Then
                RaiseEvent 供应商RowDeleted(Me, New 供应商RowChangeEvent(CType(e.Row,供应商Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.供应商RowDeletingEvent) Is Nothing) Then
                RaiseEvent 供应商RowDeleting(Me, New 供应商RowChangeEvent(CType(e.Row,供应商Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Remove供应商Row(ByVal row As 供应商Row)
            Me.Rows.Remove(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NorthwindDataSet = New NorthwindDataSet()
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "供应商DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class 客户DataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        Private column客户ID As System.Data.DataColumn

        Private column公司名称 As System.Data.DataColumn

        Private column联系人姓名 As System.Data.DataColumn

        Private column联系人职务 As System.Data.DataColumn

        Private column地址 As System.Data.DataColumn

        Private column城市 As System.Data.DataColumn

        Private column地区 As System.Data.DataColumn

        Private column邮政编码 As System.Data.DataColumn

        Private column国家 As System.Data.DataColumn

        Private column电话 As System.Data.DataColumn

        Private column传真 As System.Data.DataColumn

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "客户"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As System.Data.DataTable)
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

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 客户IDColumn() As System.Data.DataColumn
            Get
                Return Me.column客户ID
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 公司名称Column() As System.Data.DataColumn
            Get
                Return Me.column公司名称
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 联系人姓名Column() As System.Data.DataColumn
            Get
                Return Me.column联系人姓名
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 联系人职务Column() As System.Data.DataColumn
            Get
                Return Me.column联系人职务
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 地址Column() As System.Data.DataColumn
            Get
                Return Me.column地址
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 城市Column() As System.Data.DataColumn
            Get
                Return Me.column城市
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 地区Column() As System.Data.DataColumn
            Get
                Return Me.column地区
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 邮政编码Column() As System.Data.DataColumn
            Get
                Return Me.column邮政编码
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 国家Column() As System.Data.DataColumn
            Get
                Return Me.column国家
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 电话Column() As System.Data.DataColumn
            Get
                Return Me.column电话
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 传真Column() As System.Data.DataColumn
            Get
                Return Me.column传真
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As 客户Row
            Get
                Return CType(Me.Rows(index),客户Row)
            End Get
        End Property

        Public Event 客户RowChanging As 客户RowChangeEventHandler

        Public Event 客户RowChanged As 客户RowChangeEventHandler

        Public Event 客户RowDeleting As 客户RowChangeEventHandler

        Public Event 客户RowDeleted As 客户RowChangeEventHandler

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Add客户Row(ByVal row As 客户Row)
            Me.Rows.Add(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Add客户Row(ByVal 客户ID As String, ByVal 公司名称 As String, ByVal 联系人姓名 As String, ByVal 联系人职务 As String, ByVal 地址 As String, ByVal 城市 As String, ByVal 地区 As String, ByVal 邮政编码 As String, ByVal 国家 As String, ByVal 电话 As String, ByVal 传真 As String) As 客户Row
            Dim row客户Row As 客户Row = CType(Me.NewRow,客户Row)
            Dim columnValuesArray() As Object = New Object() {客户ID, 公司名称, 联系人姓名, 联系人职务, 地址, 城市, 地区, 邮政编码, 国家, 电话, 传真}
            row客户Row.ItemArray = columnValuesArray
            Me.Rows.Add(row客户Row)
            Return row客户Row
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBy客户ID(ByVal 客户ID As String) As 客户Row
            Return CType(Me.Rows.Find(New Object() {客户ID}),客户Row)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As 客户DataTable = CType(MyBase.Clone,客户DataTable)
            cln.InitVars
            Return cln
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New 客户DataTable()
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.column客户ID = MyBase.Columns("客户ID")
            Me.column公司名称 = MyBase.Columns("公司名称")
            Me.column联系人姓名 = MyBase.Columns("联系人姓名")
            Me.column联系人职务 = MyBase.Columns("联系人职务")
            Me.column地址 = MyBase.Columns("地址")
            Me.column城市 = MyBase.Columns("城市")
            Me.column地区 = MyBase.Columns("地区")
            Me.column邮政编码 = MyBase.Columns("邮政编码")
            Me.column国家 = MyBase.Columns("国家")
            Me.column电话 = MyBase.Columns("电话")
            Me.column传真 = MyBase.Columns("传真")
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.column客户ID = New System.Data.DataColumn("客户ID", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column客户ID)
            Me.column公司名称 = New System.Data.DataColumn("公司名称", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公司名称)
            Me.column联系人姓名 = New System.Data.DataColumn("联系人姓名", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column联系人姓名)
            Me.column联系人职务 = New System.Data.DataColumn("联系人职务", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column联系人职务)
            Me.column地址 = New System.Data.DataColumn("地址", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column地址)
            Me.column城市 = New System.Data.DataColumn("城市", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column城市)
            Me.column地区 = New System.Data.DataColumn("地区", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column地区)
            Me.column邮政编码 = New System.Data.DataColumn("邮政编码", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column邮政编码)
            Me.column国家 = New System.Data.DataColumn("国家", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column国家)
            Me.column电话 = New System.Data.DataColumn("电话", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column电话)
            Me.column传真 = New System.Data.DataColumn("传真", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column传真)
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.column客户ID}, true))
            Me.column客户ID.AllowDBNull = false
            Me.column客户ID.Unique = true
            Me.column客户ID.MaxLength = 5
            Me.column公司名称.MaxLength = 40
            Me.column联系人姓名.Caption = "联系人"
            Me.column联系人姓名.MaxLength = 30
            Me.column联系人职务.Caption = "职务"
            Me.column联系人职务.MaxLength = 30
            Me.column地址.MaxLength = 60
            Me.column城市.MaxLength = 15
            Me.column地区.MaxLength = 15
            Me.column邮政编码.Caption = "邮编"
            Me.column邮政编码.MaxLength = 10
            Me.column国家.MaxLength = 15
            Me.column电话.MaxLength = 24
            Me.column传真.MaxLength = 24
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function New客户Row() As 客户Row
            Return CType(Me.NewRow,客户Row)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New 客户Row(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(客户Row)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.客户RowChangedEvent) Is Nothing) Then
                RaiseEvent 客户RowChanged(Me, New 客户RowChangeEvent(CType(e.Row,客户Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.客户RowChangingEvent) Is Nothing) Then
                RaiseEvent 客户RowChanging(Me, New 客户RowChangeEvent(CType(e.Row,客户Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.客户RowDeletedEvent) Is Nothing) Then
                RaiseEvent 客户RowDeleted(Me, New 客户RowChangeEvent(CType(e.Row,客户Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.客户RowDeletingEvent) Is Nothing) Then
                RaiseEvent 客户RowDeleting(Me, New 客户RowChangeEvent(CType(e.Row,客户Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Remove客户Row(ByVal row As 客户Row)
            Me.Rows.Remove(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NorthwindDataSet = New NorthwindDataSet()
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "客户DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class 雇员DataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        Private column姓氏 As System.Data.DataColumn

        Private column名字 As System.Data.DataColumn

        Private column职务 As System.Data.DataColumn

        Private column照片 As System.Data.DataColumn

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "雇员"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As System.Data.DataTable)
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

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 姓氏Column() As System.Data.DataColumn
            Get
                Return Me.column姓氏
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 名字Column() As System.Data.DataColumn
            Get
                Return Me.column名字
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 职务Column() As System.Data.DataColumn
            Get
                Return Me.column职务
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 照片Column() As System.Data.DataColumn
            Get
                Return Me.column照片
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As 雇员Row
            Get
                Return CType(Me.Rows(index),雇员Row)
            End Get
        End Property

        Public Event 雇员RowChanging As 雇员RowChangeEventHandler

        Public Event 雇员RowChanged As 雇员RowChangeEventHandler

        Public Event 雇员RowDeleting As 雇员RowChangeEventHandler

        Public Event 雇员RowDeleted As 雇员RowChangeEventHandler

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Add雇员Row(ByVal row As 雇员Row)
            Me.Rows.Add(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Add雇员Row(ByVal 姓氏 As String, ByVal 名字 As String, ByVal 职务 As String, ByVal 照片 As String) As 雇员Row
            Dim row雇员Row As 雇员Row = CType(Me.NewRow,雇员Row)
            Dim columnValuesArray() As Object = New Object() {姓氏, 名字, 职务, 照片}
            row雇员Row.ItemArray = columnValuesArray
            Me.Rows.Add(row雇员Row)
            Return row雇员Row
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As 雇员DataTable = CType(MyBase.Clone,雇员DataTable)
            cln.InitVars
            Return cln
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New 雇员DataTable()
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.column姓氏 = MyBase.Columns("姓氏")
            Me.column名字 = MyBase.Columns("名字")
            Me.column职务 = MyBase.Columns("职务")
            Me.column照片 = MyBase.Columns("照片")
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.column姓氏 = New System.Data.DataColumn("姓氏", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column姓氏)
            Me.column名字 = New System.Data.DataColumn("名字", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column名字)
            Me.column职务 = New System.Data.DataColumn("职务", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column职务)
            Me.column照片 = New System.Data.DataColumn("照片", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column照片)
            Me.column姓氏.MaxLength = 20
            Me.column名字.MaxLength = 10
            Me.column职务.MaxLength = 30
            Me.column照片.MaxLength = 255
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function New雇员Row() As 雇员Row
            Return CType(Me.NewRow,雇员Row)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New 雇员Row(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(雇员Row)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.雇员RowChangedEvent) Is Nothing) Then
                RaiseEvent 雇员RowChanged(Me, New 雇员RowChangeEvent(CType(e.Row,雇员Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.雇员RowChangingEvent) Is Nothing) Then
                RaiseEvent 雇员RowChanging(Me, New 雇员RowChangeEvent(CType(e.Row,雇员Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.雇员RowDeletedEvent) Is Nothing) Then
                RaiseEvent 雇员RowDeleted(Me, New 雇员RowChangeEvent(CType(e.Row,雇员Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.雇员RowDeletingEvent) Is Nothing) Then
                RaiseEvent 雇员RowDeleting(Me, New 雇员RowChangeEvent(CType(e.Row,雇员Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Remove雇员Row(ByVal row As 雇员Row)
            Me.Rows.Remove(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NorthwindDataSet = New NorthwindDataSet()
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "雇员DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class 类别DataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        Private column类别ID As System.Data.DataColumn

        Private column类别名称 As System.Data.DataColumn

        Private column说明 As System.Data.DataColumn

        Private column图片 As System.Data.DataColumn

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "类别"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As System.Data.DataTable)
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

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 类别IDColumn() As System.Data.DataColumn
            Get
                Return Me.column类别ID
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 类别名称Column() As System.Data.DataColumn
            Get
                Return Me.column类别名称
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 说明Column() As System.Data.DataColumn
            Get
                Return Me.column说明
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 图片Column() As System.Data.DataColumn
            Get
                Return Me.column图片
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As 类别Row
            Get
                Return CType(Me.Rows(index),类别Row)
            End Get
        End Property

        Public Event 类别RowChanging As 类别RowChangeEventHandler

        Public Event 类别RowChanged As 类别RowChangeEventHandler

        Public Event 类别RowDeleting As 类别RowChangeEventHandler

        Public Event 类别RowDeleted As 类别RowChangeEventHandler

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Add类别Row(ByVal row As 类别Row)
            Me.Rows.Add(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Add类别Row(ByVal 类别名称 As String, ByVal 说明 As String, ByVal 图片() As Byte) As 类别Row
            Dim row类别Row As 类别Row = CType(Me.NewRow,类别Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, 类别名称, 说明, 图片}
            row类别Row.ItemArray = columnValuesArray
            Me.Rows.Add(row类别Row)
            Return row类别Row
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBy类别ID(ByVal 类别ID As Integer) As 类别Row
            Return CType(Me.Rows.Find(New Object() {类别ID}),类别Row)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As 类别DataTable = CType(MyBase.Clone,类别DataTable)
            cln.InitVars
            Return cln
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New 类别DataTable()
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.column类别ID = MyBase.Columns("类别ID")
            Me.column类别名称 = MyBase.Columns("类别名称")
            Me.column说明 = MyBase.Columns("说明")
            Me.column图片 = MyBase.Columns("图片")
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.column类别ID = New System.Data.DataColumn("类别ID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column类别ID)
            Me.column类别名称 = New System.Data.DataColumn("类别名称", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column类别名称)
            Me.column说明 = New System.Data.DataColumn("说明", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column说明)
            Me.column图片 = New System.Data.DataColumn("图片", GetType(System.Byte()), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column图片)
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.column类别ID}, true))
            Me.column类别ID.AutoIncrement = true
            Me.column类别ID.AutoIncrementSeed = -1
            Me.column类别ID.AutoIncrementStep = -1
            Me.column类别ID.AllowDBNull = false
            Me.column类别ID.Unique = true
            Me.column类别名称.MaxLength = 15
            Me.column说明.MaxLength = 536870910
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function New类别Row() As 类别Row
            Return CType(Me.NewRow,类别Row)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New 类别Row(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(类别Row)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.类别RowChangedEvent) Is Nothing) Then
                RaiseEvent 类别RowChanged(Me, New 类别RowChangeEvent(CType(e.Row,类别Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.类别RowChangingEvent) Is Nothing) Then
                RaiseEvent 类别RowChanging(Me, New 类别RowChangeEvent(CType(e.Row,类别Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.类别RowDeletedEvent) Is Nothing) Then
                RaiseEvent 类别RowDeleted(Me, New 类别RowChangeEvent(CType(e.Row,类别Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.类别RowDeletingEvent) Is Nothing) Then
                RaiseEvent 类别RowDeleting(Me, New 类别RowChangeEvent(CType(e.Row,类别Row), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Remove类别Row(ByVal row As 类别Row)
            Me.Rows.Remove(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NorthwindDataSet = New NorthwindDataSet()
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "类别DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class 产品Row
        Inherits System.Data.DataRow

        Private table产品 As 产品DataTable

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table产品 = CType(Me.Table,产品DataTable)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 产品名称() As String
            Get
                Try
                    Return CType(Me(Me.table产品.产品名称Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""产品""中列""产品名称""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table产品.产品名称Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 供应商() As String
            Get
                Try
                    Return CType(Me(Me.table产品.供应商Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""产品""中列""供应商""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table产品.供应商Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 单价() As Decimal
            Get
                Try
                    Return CType(Me(Me.table产品.单价Column),Decimal)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""产品""中列""单价""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table产品.单价Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 订购量() As Short
            Get
                Try
                    Return CType(Me(Me.table产品.订购量Column),Short)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""产品""中列""订购量""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table产品.订购量Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is产品名称Null() As Boolean
            Return Me.IsNull(Me.table产品.产品名称Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set产品名称Null()
            Me(Me.table产品.产品名称Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is供应商Null() As Boolean
            Return Me.IsNull(Me.table产品.供应商Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set供应商Null()
            Me(Me.table产品.供应商Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is单价Null() As Boolean
            Return Me.IsNull(Me.table产品.单价Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set单价Null()
            Me(Me.table产品.单价Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is订购量Null() As Boolean
            Return Me.IsNull(Me.table产品.订购量Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set订购量Null()
            Me(Me.table产品.订购量Column) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class 订单Row
        Inherits System.Data.DataRow

        Private table订单 As 订单DataTable

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table订单 = CType(Me.Table,订单DataTable)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 订单ID() As Integer
            Get
                Return CType(Me(Me.table订单.订单IDColumn),Integer)
            End Get
            Set
                Me(Me.table订单.订单IDColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 客户ID() As String
            Get
                Try
                    Return CType(Me(Me.table订单.客户IDColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""订单""中列""客户ID""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table订单.客户IDColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 雇员ID() As Integer
            Get
                Try
                    Return CType(Me(Me.table订单.雇员IDColumn),Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""订单""中列""雇员ID""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table订单.雇员IDColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 订购日期() As Date
            Get
                Try
                    Return CType(Me(Me.table订单.订购日期Column),Date)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""订单""中列""订购日期""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table订单.订购日期Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 到货日期() As Date
            Get
                Try
                    Return CType(Me(Me.table订单.到货日期Column),Date)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""订单""中列""到货日期""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table订单.到货日期Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 发货日期() As Date
            Get
                Try
                    Return CType(Me(Me.table订单.发货日期Column),Date)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""订单""中列""发货日期""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table订单.发货日期Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 运货商() As Integer
            Get
                Try
                    Return CType(Me(Me.table订单.运货商Column),Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""订单""中列""运货商""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table订单.运货商Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 运货费() As Decimal
            Get
                Try
                    Return CType(Me(Me.table订单.运货费Column),Decimal)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""订单""中列""运货费""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table订单.运货费Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 货主名称() As String
            Get
                Try
                    Return CType(Me(Me.table订单.货主名称Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""订单""中列""货主名称""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table订单.货主名称Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 货主地址() As String
            Get
                Try
                    Return CType(Me(Me.table订单.货主地址Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""订单""中列""货主地址""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table订单.货主地址Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 货主城市() As String
            Get
                Try
                    Return CType(Me(Me.table订单.货主城市Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""订单""中列""货主城市""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table订单.货主城市Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 货主地区() As String
            Get
                Try
                    Return CType(Me(Me.table订单.货主地区Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""订单""中列""货主地区""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table订单.货主地区Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 货主邮政编码() As String
            Get
                Try
                    Return CType(Me(Me.table订单.货主邮政编码Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""订单""中列""货主邮政编码""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table订单.货主邮政编码Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 货主国家() As String
            Get
                Try
                    Return CType(Me(Me.table订单.货主国家Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""订单""中列""货主国家""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table订单.货主国家Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 客户Row() As 客户Row
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("客户订单")),客户Row)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("客户订单"))
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is客户IDNull() As Boolean
            Return Me.IsNull(Me.table订单.客户IDColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set客户IDNull()
            Me(Me.table订单.客户IDColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is雇员IDNull() As Boolean
            Return Me.IsNull(Me.table订单.雇员IDColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set雇员IDNull()
            Me(Me.table订单.雇员IDColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is订购日期Null() As Boolean
            Return Me.IsNull(Me.table订单.订购日期Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set订购日期Null()
            Me(Me.table订单.订购日期Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is到货日期Null() As Boolean
            Return Me.IsNull(Me.table订单.到货日期Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set到货日期Null()
            Me(Me.table订单.到货日期Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is发货日期Null() As Boolean
            Return Me.IsNull(Me.table订单.发货日期Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set发货日期Null()
            Me(Me.table订单.发货日期Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is运货商Null() As Boolean
            Return Me.IsNull(Me.table订单.运货商Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set运货商Null()
            Me(Me.table订单.运货商Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is运货费Null() As Boolean
            Return Me.IsNull(Me.table订单.运货费Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set运货费Null()
            Me(Me.table订单.运货费Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is货主名称Null() As Boolean
            Return Me.IsNull(Me.table订单.货主名称Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set货主名称Null()
            Me(Me.table订单.货主名称Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is货主地址Null() As Boolean
            Return Me.IsNull(Me.table订单.货主地址Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set货主地址Null()
            Me(Me.table订单.货主地址Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is货主城市Null() As Boolean
            Return Me.IsNull(Me.table订单.货主城市Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set货主城市Null()
            Me(Me.table订单.货主城市Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is货主地区Null() As Boolean
            Return Me.IsNull(Me.table订单.货主地区Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set货主地区Null()
            Me(Me.table订单.货主地区Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is货主邮政编码Null() As Boolean
            Return Me.IsNull(Me.table订单.货主邮政编码Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set货主邮政编码Null()
            Me(Me.table订单.货主邮政编码Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is货主国家Null() As Boolean
            Return Me.IsNull(Me.table订单.货主国家Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set货主国家Null()
            Me(Me.table订单.货主国家Column) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class 供应商Row
        Inherits System.Data.DataRow

        Private table供应商 As 供应商DataTable

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table供应商 = CType(Me.Table,供应商DataTable)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 供应商ID() As Integer
            Get
                Return CType(Me(Me.table供应商.供应商IDColumn),Integer)
            End Get
            Set
                Me(Me.table供应商.供应商IDColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 公司名称() As String
            Get
                Try
                    Return CType(Me(Me.table供应商.公司名称Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""供应商""中列""公司名称""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table供应商.公司名称Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 联系人姓名() As String
            Get
                Try
                    Return CType(Me(Me.table供应商.联系人姓名Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""供应商""中列""联系人姓名""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table供应商.联系人姓名Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 联系人职务() As String
            Get
                Try
                    Return CType(Me(Me.table供应商.联系人职务Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""供应商""中列""联系人职务""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table供应商.联系人职务Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 地址() As String
            Get
                Try
                    Return CType(Me(Me.table供应商.地址Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""供应商""中列""地址""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table供应商.地址Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 城市() As String
            Get
                Try
                    Return CType(Me(Me.table供应商.城市Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""供应商""中列""城市""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table供应商.城市Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 地区() As String
            Get
                Try
                    Return CType(Me(Me.table供应商.地区Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""供应商""中列""地区""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table供应商.地区Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 邮政编码() As String
            Get
                Try
                    Return CType(Me(Me.table供应商.邮政编码Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""供应商""中列""邮政编码""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table供应商.邮政编码Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 国家() As String
            Get
                Try
                    Return CType(Me(Me.table供应商.国家Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""供应商""中列""国家""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table供应商.国家Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 电话() As String
            Get
                Try
                    Return CType(Me(Me.table供应商.电话Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""供应商""中列""电话""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table供应商.电话Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 传真() As String
            Get
                Try
                    Return CType(Me(Me.table供应商.传真Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""供应商""中列""传真""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table供应商.传真Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 主页() As String
            Get
                Try
                    Return CType(Me(Me.table供应商.主页Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""供应商""中列""主页""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table供应商.主页Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is公司名称Null() As Boolean
            Return Me.IsNull(Me.table供应商.公司名称Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set公司名称Null()
            Me(Me.table供应商.公司名称Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is联系人姓名Null() As Boolean
            Return Me.IsNull(Me.table供应商.联系人姓名Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set联系人姓名Null()
            Me(Me.table供应商.联系人姓名Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is联系人职务Null() As Boolean
            Return Me.IsNull(Me.table供应商.联系人职务Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set联系人职务Null()
            Me(Me.table供应商.联系人职务Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is地址Null() As Boolean
            Return Me.IsNull(Me.table供应商.地址Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set地址Null()
            Me(Me.table供应商.地址Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is城市Null() As Boolean
            Return Me.IsNull(Me.table供应商.城市Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set城市Null()
            Me(Me.table供应商.城市Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is地区Null() As Boolean
            Return Me.IsNull(Me.table供应商.地区Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set地区Null()
            Me(Me.table供应商.地区Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is邮政编码Null() As Boolean
            Return Me.IsNull(Me.table供应商.邮政编码Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set邮政编码Null()
            Me(Me.table供应商.邮政编码Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is国家Null() As Boolean
            Return Me.IsNull(Me.table供应商.国家Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set国家Null()
            Me(Me.table供应商.国家Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is电话Null() As Boolean
            Return Me.IsNull(Me.table供应商.电话Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set电话Null()
            Me(Me.table供应商.电话Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is传真Null() As Boolean
            Return Me.IsNull(Me.table供应商.传真Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set传真Null()
            Me(Me.table供应商.传真Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is主页Null() As Boolean
            Return Me.IsNull(Me.table供应商.主页Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set主页Null()
            Me(Me.table供应商.主页Column) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class 客户Row
        Inherits System.Data.DataRow

        Private table客户 As 客户DataTable

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table客户 = CType(Me.Table,客户DataTable)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 客户ID() As String
            Get
                Return CType(Me(Me.table客户.客户IDColumn),String)
            End Get
            Set
                Me(Me.table客户.客户IDColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 公司名称() As String
            Get
                Try
                    Return CType(Me(Me.table客户.公司名称Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""客户""中列""公司名称""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table客户.公司名称Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 联系人姓名() As String
            Get
                Try
                    Return CType(Me(Me.table客户.联系人姓名Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""客户""中列""联系人姓名""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table客户.联系人姓名Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 联系人职务() As String
            Get
                Try
                    Return CType(Me(Me.table客户.联系人职务Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""客户""中列""联系人职务""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table客户.联系人职务Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 地址() As String
            Get
                Try
                    Return CType(Me(Me.table客户.地址Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""客户""中列""地址""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table客户.地址Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 城市() As String
            Get
                Try
                    Return CType(Me(Me.table客户.城市Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""客户""中列""城市""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table客户.城市Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 地区() As String
            Get
                Try
                    Return CType(Me(Me.table客户.地区Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""客户""中列""地区""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table客户.地区Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 邮政编码() As String
            Get
                Try
                    Return CType(Me(Me.table客户.邮政编码Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""客户""中列""邮政编码""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table客户.邮政编码Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 国家() As String
            Get
                Try
                    Return CType(Me(Me.table客户.国家Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""客户""中列""国家""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table客户.国家Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 电话() As String
            Get
                Try
                    Return CType(Me(Me.table客户.电话Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""客户""中列""电话""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table客户.电话Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 传真() As String
            Get
                Try
                    Return CType(Me(Me.table客户.传真Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""客户""中列""传真""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table客户.传真Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is公司名称Null() As Boolean
            Return Me.IsNull(Me.table客户.公司名称Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set公司名称Null()
            Me(Me.table客户.公司名称Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is联系人姓名Null() As Boolean
            Return Me.IsNull(Me.table客户.联系人姓名Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set联系人姓名Null()
            Me(Me.table客户.联系人姓名Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is联系人职务Null() As Boolean
            Return Me.IsNull(Me.table客户.联系人职务Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set联系人职务Null()
            Me(Me.table客户.联系人职务Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is地址Null() As Boolean
            Return Me.IsNull(Me.table客户.地址Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set地址Null()
            Me(Me.table客户.地址Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is城市Null() As Boolean
            Return Me.IsNull(Me.table客户.城市Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set城市Null()
            Me(Me.table客户.城市Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is地区Null() As Boolean
            Return Me.IsNull(Me.table客户.地区Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set地区Null()
            Me(Me.table客户.地区Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is邮政编码Null() As Boolean
            Return Me.IsNull(Me.table客户.邮政编码Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set邮政编码Null()
            Me(Me.table客户.邮政编码Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is国家Null() As Boolean
            Return Me.IsNull(Me.table客户.国家Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set国家Null()
            Me(Me.table客户.国家Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is电话Null() As Boolean
            Return Me.IsNull(Me.table客户.电话Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set电话Null()
            Me(Me.table客户.电话Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is传真Null() As Boolean
            Return Me.IsNull(Me.table客户.传真Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set传真Null()
            Me(Me.table客户.传真Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Get订单Rows() As 订单Row()
            If (Me.Table.ChildRelations("客户订单") Is Nothing) Then
                Return New 订单Row(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("客户订单")),订单Row())
            End If
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class 雇员Row
        Inherits System.Data.DataRow

        Private table雇员 As 雇员DataTable

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table雇员 = CType(Me.Table,雇员DataTable)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 姓氏() As String
            Get
                Try
                    Return CType(Me(Me.table雇员.姓氏Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""雇员""中列""姓氏""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table雇员.姓氏Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 名字() As String
            Get
                Try
                    Return CType(Me(Me.table雇员.名字Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""雇员""中列""名字""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table雇员.名字Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 职务() As String
            Get
                Try
                    Return CType(Me(Me.table雇员.职务Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""雇员""中列""职务""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table雇员.职务Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 照片() As String
            Get
                Try
                    Return CType(Me(Me.table雇员.照片Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""雇员""中列""照片""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table雇员.照片Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is姓氏Null() As Boolean
            Return Me.IsNull(Me.table雇员.姓氏Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set姓氏Null()
            Me(Me.table雇员.姓氏Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is名字Null() As Boolean
            Return Me.IsNull(Me.table雇员.名字Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set名字Null()
            Me(Me.table雇员.名字Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is职务Null() As Boolean
            Return Me.IsNull(Me.table雇员.职务Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set职务Null()
            Me(Me.table雇员.职务Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is照片Null() As Boolean
            Return Me.IsNull(Me.table雇员.照片Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set照片Null()
            Me(Me.table雇员.照片Column) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class 类别Row
        Inherits System.Data.DataRow

        Private table类别 As 类别DataTable

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table类别 = CType(Me.Table,类别DataTable)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 类别ID() As Integer
            Get
                Return CType(Me(Me.table类别.类别IDColumn),Integer)
            End Get
            Set
                Me(Me.table类别.类别IDColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 类别名称() As String
            Get
                Try
                    Return CType(Me(Me.table类别.类别名称Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""类别""中列""类别名称""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table类别.类别名称Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 说明() As String
            Get
                Try
                    Return CType(Me(Me.table类别.说明Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""类别""中列""说明""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table类别.说明Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 图片() As Byte()
            Get
                Try
                    Return CType(Me(Me.table类别.图片Column),Byte())
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("表""类别""中列""图片""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table类别.图片Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is类别名称Null() As Boolean
            Return Me.IsNull(Me.table类别.类别名称Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set类别名称Null()
            Me(Me.table类别.类别名称Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is说明Null() As Boolean
            Return Me.IsNull(Me.table类别.说明Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set说明Null()
            Me(Me.table类别.说明Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is图片Null() As Boolean
            Return Me.IsNull(Me.table类别.图片Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set图片Null()
            Me(Me.table类别.图片Column) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class 产品RowChangeEvent
        Inherits System.EventArgs

        Private eventRow As 产品Row

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As 产品Row, ByVal action As System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As 产品Row
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class 订单RowChangeEvent
        Inherits System.EventArgs

        Private eventRow As 订单Row

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As 订单Row, ByVal action As System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As 订单Row
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class 供应商RowChangeEvent
        Inherits System.EventArgs

        Private eventRow As 供应商Row

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As 供应商Row, ByVal action As System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As 供应商Row
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class 客户RowChangeEvent
        Inherits System.EventArgs

        Private eventRow As 客户Row

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As 客户Row, ByVal action As System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As 客户Row
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class 雇员RowChangeEvent
        Inherits System.EventArgs

        Private eventRow As 雇员Row

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As 雇员Row, ByVal action As System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As 雇员Row
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class 类别RowChangeEvent
        Inherits System.EventArgs

        Private eventRow As 类别Row

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As 类别Row, ByVal action As System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As 类别Row
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
