'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("GESTION_COMMERCIALEDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class GESTION_COMMERCIALEDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableFONCTION_CONTACT As FONCTION_CONTACTDataTable
    
    Private tableGENRE_CONTACT As GENRE_CONTACTDataTable
    
    Private tableTYPE_CONTACT As TYPE_CONTACTDataTable
    
    Private tableTYPE_CLIENT As TYPE_CLIENTDataTable
    
    Private tableCATEGORIE_CLIENT As CATEGORIE_CLIENTDataTable
    
    Private tableCLIENT As CLIENTDataTable
    
    Private tableCONTACT As CONTACTDataTable
    
    Private relationCATEGORIE_CLIENTCLIENT As Global.System.Data.DataRelation
    
    Private relationTYPE_CLIENTCLIENT As Global.System.Data.DataRelation
    
    Private relationCLIENTCONTACT As Global.System.Data.DataRelation
    
    Private relationFONCTION_CONTACTCONTACT As Global.System.Data.DataRelation
    
    Private relationGENRE_CONTACTCONTACT As Global.System.Data.DataRelation
    
    Private relationTYPE_CONTACTCONTACT As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("FONCTION_CONTACT")) Is Nothing) Then
                MyBase.Tables.Add(New FONCTION_CONTACTDataTable(ds.Tables("FONCTION_CONTACT")))
            End If
            If (Not (ds.Tables("GENRE_CONTACT")) Is Nothing) Then
                MyBase.Tables.Add(New GENRE_CONTACTDataTable(ds.Tables("GENRE_CONTACT")))
            End If
            If (Not (ds.Tables("TYPE_CONTACT")) Is Nothing) Then
                MyBase.Tables.Add(New TYPE_CONTACTDataTable(ds.Tables("TYPE_CONTACT")))
            End If
            If (Not (ds.Tables("TYPE_CLIENT")) Is Nothing) Then
                MyBase.Tables.Add(New TYPE_CLIENTDataTable(ds.Tables("TYPE_CLIENT")))
            End If
            If (Not (ds.Tables("CATEGORIE_CLIENT")) Is Nothing) Then
                MyBase.Tables.Add(New CATEGORIE_CLIENTDataTable(ds.Tables("CATEGORIE_CLIENT")))
            End If
            If (Not (ds.Tables("CLIENT")) Is Nothing) Then
                MyBase.Tables.Add(New CLIENTDataTable(ds.Tables("CLIENT")))
            End If
            If (Not (ds.Tables("CONTACT")) Is Nothing) Then
                MyBase.Tables.Add(New CONTACTDataTable(ds.Tables("CONTACT")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FONCTION_CONTACT() As FONCTION_CONTACTDataTable
        Get
            Return Me.tableFONCTION_CONTACT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GENRE_CONTACT() As GENRE_CONTACTDataTable
        Get
            Return Me.tableGENRE_CONTACT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TYPE_CONTACT() As TYPE_CONTACTDataTable
        Get
            Return Me.tableTYPE_CONTACT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TYPE_CLIENT() As TYPE_CLIENTDataTable
        Get
            Return Me.tableTYPE_CLIENT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CATEGORIE_CLIENT() As CATEGORIE_CLIENTDataTable
        Get
            Return Me.tableCATEGORIE_CLIENT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CLIENT() As CLIENTDataTable
        Get
            Return Me.tableCLIENT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CONTACT() As CONTACTDataTable
        Get
            Return Me.tableCONTACT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As GESTION_COMMERCIALEDataSet = CType(MyBase.Clone,GESTION_COMMERCIALEDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("FONCTION_CONTACT")) Is Nothing) Then
                MyBase.Tables.Add(New FONCTION_CONTACTDataTable(ds.Tables("FONCTION_CONTACT")))
            End If
            If (Not (ds.Tables("GENRE_CONTACT")) Is Nothing) Then
                MyBase.Tables.Add(New GENRE_CONTACTDataTable(ds.Tables("GENRE_CONTACT")))
            End If
            If (Not (ds.Tables("TYPE_CONTACT")) Is Nothing) Then
                MyBase.Tables.Add(New TYPE_CONTACTDataTable(ds.Tables("TYPE_CONTACT")))
            End If
            If (Not (ds.Tables("TYPE_CLIENT")) Is Nothing) Then
                MyBase.Tables.Add(New TYPE_CLIENTDataTable(ds.Tables("TYPE_CLIENT")))
            End If
            If (Not (ds.Tables("CATEGORIE_CLIENT")) Is Nothing) Then
                MyBase.Tables.Add(New CATEGORIE_CLIENTDataTable(ds.Tables("CATEGORIE_CLIENT")))
            End If
            If (Not (ds.Tables("CLIENT")) Is Nothing) Then
                MyBase.Tables.Add(New CLIENTDataTable(ds.Tables("CLIENT")))
            End If
            If (Not (ds.Tables("CONTACT")) Is Nothing) Then
                MyBase.Tables.Add(New CONTACTDataTable(ds.Tables("CONTACT")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableFONCTION_CONTACT = CType(MyBase.Tables("FONCTION_CONTACT"),FONCTION_CONTACTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFONCTION_CONTACT) Is Nothing) Then
                Me.tableFONCTION_CONTACT.InitVars
            End If
        End If
        Me.tableGENRE_CONTACT = CType(MyBase.Tables("GENRE_CONTACT"),GENRE_CONTACTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGENRE_CONTACT) Is Nothing) Then
                Me.tableGENRE_CONTACT.InitVars
            End If
        End If
        Me.tableTYPE_CONTACT = CType(MyBase.Tables("TYPE_CONTACT"),TYPE_CONTACTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTYPE_CONTACT) Is Nothing) Then
                Me.tableTYPE_CONTACT.InitVars
            End If
        End If
        Me.tableTYPE_CLIENT = CType(MyBase.Tables("TYPE_CLIENT"),TYPE_CLIENTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTYPE_CLIENT) Is Nothing) Then
                Me.tableTYPE_CLIENT.InitVars
            End If
        End If
        Me.tableCATEGORIE_CLIENT = CType(MyBase.Tables("CATEGORIE_CLIENT"),CATEGORIE_CLIENTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCATEGORIE_CLIENT) Is Nothing) Then
                Me.tableCATEGORIE_CLIENT.InitVars
            End If
        End If
        Me.tableCLIENT = CType(MyBase.Tables("CLIENT"),CLIENTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCLIENT) Is Nothing) Then
                Me.tableCLIENT.InitVars
            End If
        End If
        Me.tableCONTACT = CType(MyBase.Tables("CONTACT"),CONTACTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCONTACT) Is Nothing) Then
                Me.tableCONTACT.InitVars
            End If
        End If
        Me.relationCATEGORIE_CLIENTCLIENT = Me.Relations("CATEGORIE_CLIENTCLIENT")
        Me.relationTYPE_CLIENTCLIENT = Me.Relations("TYPE_CLIENTCLIENT")
        Me.relationCLIENTCONTACT = Me.Relations("CLIENTCONTACT")
        Me.relationFONCTION_CONTACTCONTACT = Me.Relations("FONCTION_CONTACTCONTACT")
        Me.relationGENRE_CONTACTCONTACT = Me.Relations("GENRE_CONTACTCONTACT")
        Me.relationTYPE_CONTACTCONTACT = Me.Relations("TYPE_CONTACTCONTACT")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "GESTION_COMMERCIALEDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/GESTION_COMMERCIALEDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableFONCTION_CONTACT = New FONCTION_CONTACTDataTable
        MyBase.Tables.Add(Me.tableFONCTION_CONTACT)
        Me.tableGENRE_CONTACT = New GENRE_CONTACTDataTable
        MyBase.Tables.Add(Me.tableGENRE_CONTACT)
        Me.tableTYPE_CONTACT = New TYPE_CONTACTDataTable
        MyBase.Tables.Add(Me.tableTYPE_CONTACT)
        Me.tableTYPE_CLIENT = New TYPE_CLIENTDataTable
        MyBase.Tables.Add(Me.tableTYPE_CLIENT)
        Me.tableCATEGORIE_CLIENT = New CATEGORIE_CLIENTDataTable
        MyBase.Tables.Add(Me.tableCATEGORIE_CLIENT)
        Me.tableCLIENT = New CLIENTDataTable
        MyBase.Tables.Add(Me.tableCLIENT)
        Me.tableCONTACT = New CONTACTDataTable
        MyBase.Tables.Add(Me.tableCONTACT)
        Me.relationCATEGORIE_CLIENTCLIENT = New Global.System.Data.DataRelation("CATEGORIE_CLIENTCLIENT", New Global.System.Data.DataColumn() {Me.tableCATEGORIE_CLIENT.categorie_clientColumn}, New Global.System.Data.DataColumn() {Me.tableCLIENT.categorie_clientColumn}, false)
        Me.Relations.Add(Me.relationCATEGORIE_CLIENTCLIENT)
        Me.relationTYPE_CLIENTCLIENT = New Global.System.Data.DataRelation("TYPE_CLIENTCLIENT", New Global.System.Data.DataColumn() {Me.tableTYPE_CLIENT.type_clientColumn}, New Global.System.Data.DataColumn() {Me.tableCLIENT.type_clientColumn}, false)
        Me.Relations.Add(Me.relationTYPE_CLIENTCLIENT)
        Me.relationCLIENTCONTACT = New Global.System.Data.DataRelation("CLIENTCONTACT", New Global.System.Data.DataColumn() {Me.tableCLIENT.code_clientColumn}, New Global.System.Data.DataColumn() {Me.tableCONTACT.code_clientColumn}, false)
        Me.Relations.Add(Me.relationCLIENTCONTACT)
        Me.relationFONCTION_CONTACTCONTACT = New Global.System.Data.DataRelation("FONCTION_CONTACTCONTACT", New Global.System.Data.DataColumn() {Me.tableFONCTION_CONTACT.fonction_contactColumn}, New Global.System.Data.DataColumn() {Me.tableCONTACT.fonction_contactColumn}, false)
        Me.Relations.Add(Me.relationFONCTION_CONTACTCONTACT)
        Me.relationGENRE_CONTACTCONTACT = New Global.System.Data.DataRelation("GENRE_CONTACTCONTACT", New Global.System.Data.DataColumn() {Me.tableGENRE_CONTACT.genre_contactColumn}, New Global.System.Data.DataColumn() {Me.tableCONTACT.genre_contactColumn}, false)
        Me.Relations.Add(Me.relationGENRE_CONTACTCONTACT)
        Me.relationTYPE_CONTACTCONTACT = New Global.System.Data.DataRelation("TYPE_CONTACTCONTACT", New Global.System.Data.DataColumn() {Me.tableTYPE_CONTACT.type_contactColumn}, New Global.System.Data.DataColumn() {Me.tableCONTACT.type_contactColumn}, false)
        Me.Relations.Add(Me.relationTYPE_CONTACTCONTACT)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFONCTION_CONTACT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeGENRE_CONTACT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTYPE_CONTACT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTYPE_CLIENT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCATEGORIE_CLIENT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCLIENT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCONTACT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As GESTION_COMMERCIALEDataSet = New GESTION_COMMERCIALEDataSet
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub FONCTION_CONTACTRowChangeEventHandler(ByVal sender As Object, ByVal e As FONCTION_CONTACTRowChangeEvent)
    
    Public Delegate Sub GENRE_CONTACTRowChangeEventHandler(ByVal sender As Object, ByVal e As GENRE_CONTACTRowChangeEvent)
    
    Public Delegate Sub TYPE_CONTACTRowChangeEventHandler(ByVal sender As Object, ByVal e As TYPE_CONTACTRowChangeEvent)
    
    Public Delegate Sub TYPE_CLIENTRowChangeEventHandler(ByVal sender As Object, ByVal e As TYPE_CLIENTRowChangeEvent)
    
    Public Delegate Sub CATEGORIE_CLIENTRowChangeEventHandler(ByVal sender As Object, ByVal e As CATEGORIE_CLIENTRowChangeEvent)
    
    Public Delegate Sub CLIENTRowChangeEventHandler(ByVal sender As Object, ByVal e As CLIENTRowChangeEvent)
    
    Public Delegate Sub CONTACTRowChangeEventHandler(ByVal sender As Object, ByVal e As CONTACTRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class FONCTION_CONTACTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfonction_contact As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FONCTION_CONTACT"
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
        Public ReadOnly Property fonction_contactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfonction_contact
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As FONCTION_CONTACTRow
            Get
                Return CType(Me.Rows(index),FONCTION_CONTACTRow)
            End Get
        End Property
        
        Public Event FONCTION_CONTACTRowChanging As FONCTION_CONTACTRowChangeEventHandler
        
        Public Event FONCTION_CONTACTRowChanged As FONCTION_CONTACTRowChangeEventHandler
        
        Public Event FONCTION_CONTACTRowDeleting As FONCTION_CONTACTRowChangeEventHandler
        
        Public Event FONCTION_CONTACTRowDeleted As FONCTION_CONTACTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddFONCTION_CONTACTRow(ByVal row As FONCTION_CONTACTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddFONCTION_CONTACTRow(ByVal fonction_contact As String) As FONCTION_CONTACTRow
            Dim rowFONCTION_CONTACTRow As FONCTION_CONTACTRow = CType(Me.NewRow,FONCTION_CONTACTRow)
            Dim columnValuesArray() As Object = New Object() {fonction_contact}
            rowFONCTION_CONTACTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFONCTION_CONTACTRow)
            Return rowFONCTION_CONTACTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfonction_contact(ByVal fonction_contact As String) As FONCTION_CONTACTRow
            Return CType(Me.Rows.Find(New Object() {fonction_contact}),FONCTION_CONTACTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FONCTION_CONTACTDataTable = CType(MyBase.Clone,FONCTION_CONTACTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FONCTION_CONTACTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfonction_contact = MyBase.Columns("fonction_contact")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfonction_contact = New Global.System.Data.DataColumn("fonction_contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfonction_contact)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfonction_contact}, true))
            Me.columnfonction_contact.AllowDBNull = false
            Me.columnfonction_contact.Unique = true
            Me.columnfonction_contact.MaxLength = 1000
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewFONCTION_CONTACTRow() As FONCTION_CONTACTRow
            Return CType(Me.NewRow,FONCTION_CONTACTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FONCTION_CONTACTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FONCTION_CONTACTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FONCTION_CONTACTRowChangedEvent) Is Nothing) Then
                RaiseEvent FONCTION_CONTACTRowChanged(Me, New FONCTION_CONTACTRowChangeEvent(CType(e.Row,FONCTION_CONTACTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FONCTION_CONTACTRowChangingEvent) Is Nothing) Then
                RaiseEvent FONCTION_CONTACTRowChanging(Me, New FONCTION_CONTACTRowChangeEvent(CType(e.Row,FONCTION_CONTACTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FONCTION_CONTACTRowDeletedEvent) Is Nothing) Then
                RaiseEvent FONCTION_CONTACTRowDeleted(Me, New FONCTION_CONTACTRowChangeEvent(CType(e.Row,FONCTION_CONTACTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FONCTION_CONTACTRowDeletingEvent) Is Nothing) Then
                RaiseEvent FONCTION_CONTACTRowDeleting(Me, New FONCTION_CONTACTRowChangeEvent(CType(e.Row,FONCTION_CONTACTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveFONCTION_CONTACTRow(ByVal row As FONCTION_CONTACTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As GESTION_COMMERCIALEDataSet = New GESTION_COMMERCIALEDataSet
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "FONCTION_CONTACTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class GENRE_CONTACTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columngenre_contact As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "GENRE_CONTACT"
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
        Public ReadOnly Property genre_contactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngenre_contact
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As GENRE_CONTACTRow
            Get
                Return CType(Me.Rows(index),GENRE_CONTACTRow)
            End Get
        End Property
        
        Public Event GENRE_CONTACTRowChanging As GENRE_CONTACTRowChangeEventHandler
        
        Public Event GENRE_CONTACTRowChanged As GENRE_CONTACTRowChangeEventHandler
        
        Public Event GENRE_CONTACTRowDeleting As GENRE_CONTACTRowChangeEventHandler
        
        Public Event GENRE_CONTACTRowDeleted As GENRE_CONTACTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddGENRE_CONTACTRow(ByVal row As GENRE_CONTACTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddGENRE_CONTACTRow(ByVal genre_contact As String) As GENRE_CONTACTRow
            Dim rowGENRE_CONTACTRow As GENRE_CONTACTRow = CType(Me.NewRow,GENRE_CONTACTRow)
            Dim columnValuesArray() As Object = New Object() {genre_contact}
            rowGENRE_CONTACTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowGENRE_CONTACTRow)
            Return rowGENRE_CONTACTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBygenre_contact(ByVal genre_contact As String) As GENRE_CONTACTRow
            Return CType(Me.Rows.Find(New Object() {genre_contact}),GENRE_CONTACTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As GENRE_CONTACTDataTable = CType(MyBase.Clone,GENRE_CONTACTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New GENRE_CONTACTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columngenre_contact = MyBase.Columns("genre_contact")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columngenre_contact = New Global.System.Data.DataColumn("genre_contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngenre_contact)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columngenre_contact}, true))
            Me.columngenre_contact.AllowDBNull = false
            Me.columngenre_contact.Unique = true
            Me.columngenre_contact.MaxLength = 1000
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewGENRE_CONTACTRow() As GENRE_CONTACTRow
            Return CType(Me.NewRow,GENRE_CONTACTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GENRE_CONTACTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GENRE_CONTACTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.GENRE_CONTACTRowChangedEvent) Is Nothing) Then
                RaiseEvent GENRE_CONTACTRowChanged(Me, New GENRE_CONTACTRowChangeEvent(CType(e.Row,GENRE_CONTACTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.GENRE_CONTACTRowChangingEvent) Is Nothing) Then
                RaiseEvent GENRE_CONTACTRowChanging(Me, New GENRE_CONTACTRowChangeEvent(CType(e.Row,GENRE_CONTACTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.GENRE_CONTACTRowDeletedEvent) Is Nothing) Then
                RaiseEvent GENRE_CONTACTRowDeleted(Me, New GENRE_CONTACTRowChangeEvent(CType(e.Row,GENRE_CONTACTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.GENRE_CONTACTRowDeletingEvent) Is Nothing) Then
                RaiseEvent GENRE_CONTACTRowDeleting(Me, New GENRE_CONTACTRowChangeEvent(CType(e.Row,GENRE_CONTACTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveGENRE_CONTACTRow(ByVal row As GENRE_CONTACTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As GESTION_COMMERCIALEDataSet = New GESTION_COMMERCIALEDataSet
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "GENRE_CONTACTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class TYPE_CONTACTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columntype_contact As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TYPE_CONTACT"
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
        Public ReadOnly Property type_contactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntype_contact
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TYPE_CONTACTRow
            Get
                Return CType(Me.Rows(index),TYPE_CONTACTRow)
            End Get
        End Property
        
        Public Event TYPE_CONTACTRowChanging As TYPE_CONTACTRowChangeEventHandler
        
        Public Event TYPE_CONTACTRowChanged As TYPE_CONTACTRowChangeEventHandler
        
        Public Event TYPE_CONTACTRowDeleting As TYPE_CONTACTRowChangeEventHandler
        
        Public Event TYPE_CONTACTRowDeleted As TYPE_CONTACTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTYPE_CONTACTRow(ByVal row As TYPE_CONTACTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTYPE_CONTACTRow(ByVal type_contact As String) As TYPE_CONTACTRow
            Dim rowTYPE_CONTACTRow As TYPE_CONTACTRow = CType(Me.NewRow,TYPE_CONTACTRow)
            Dim columnValuesArray() As Object = New Object() {type_contact}
            rowTYPE_CONTACTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTYPE_CONTACTRow)
            Return rowTYPE_CONTACTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBytype_contact(ByVal type_contact As String) As TYPE_CONTACTRow
            Return CType(Me.Rows.Find(New Object() {type_contact}),TYPE_CONTACTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TYPE_CONTACTDataTable = CType(MyBase.Clone,TYPE_CONTACTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TYPE_CONTACTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columntype_contact = MyBase.Columns("type_contact")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columntype_contact = New Global.System.Data.DataColumn("type_contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntype_contact)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columntype_contact}, true))
            Me.columntype_contact.AllowDBNull = false
            Me.columntype_contact.Unique = true
            Me.columntype_contact.MaxLength = 1000
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTYPE_CONTACTRow() As TYPE_CONTACTRow
            Return CType(Me.NewRow,TYPE_CONTACTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TYPE_CONTACTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TYPE_CONTACTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TYPE_CONTACTRowChangedEvent) Is Nothing) Then
                RaiseEvent TYPE_CONTACTRowChanged(Me, New TYPE_CONTACTRowChangeEvent(CType(e.Row,TYPE_CONTACTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TYPE_CONTACTRowChangingEvent) Is Nothing) Then
                RaiseEvent TYPE_CONTACTRowChanging(Me, New TYPE_CONTACTRowChangeEvent(CType(e.Row,TYPE_CONTACTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TYPE_CONTACTRowDeletedEvent) Is Nothing) Then
                RaiseEvent TYPE_CONTACTRowDeleted(Me, New TYPE_CONTACTRowChangeEvent(CType(e.Row,TYPE_CONTACTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TYPE_CONTACTRowDeletingEvent) Is Nothing) Then
                RaiseEvent TYPE_CONTACTRowDeleting(Me, New TYPE_CONTACTRowChangeEvent(CType(e.Row,TYPE_CONTACTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTYPE_CONTACTRow(ByVal row As TYPE_CONTACTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As GESTION_COMMERCIALEDataSet = New GESTION_COMMERCIALEDataSet
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "TYPE_CONTACTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class TYPE_CLIENTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columntype_client As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TYPE_CLIENT"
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
        Public ReadOnly Property type_clientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntype_client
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TYPE_CLIENTRow
            Get
                Return CType(Me.Rows(index),TYPE_CLIENTRow)
            End Get
        End Property
        
        Public Event TYPE_CLIENTRowChanging As TYPE_CLIENTRowChangeEventHandler
        
        Public Event TYPE_CLIENTRowChanged As TYPE_CLIENTRowChangeEventHandler
        
        Public Event TYPE_CLIENTRowDeleting As TYPE_CLIENTRowChangeEventHandler
        
        Public Event TYPE_CLIENTRowDeleted As TYPE_CLIENTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTYPE_CLIENTRow(ByVal row As TYPE_CLIENTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTYPE_CLIENTRow(ByVal type_client As String) As TYPE_CLIENTRow
            Dim rowTYPE_CLIENTRow As TYPE_CLIENTRow = CType(Me.NewRow,TYPE_CLIENTRow)
            Dim columnValuesArray() As Object = New Object() {type_client}
            rowTYPE_CLIENTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTYPE_CLIENTRow)
            Return rowTYPE_CLIENTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBytype_client(ByVal type_client As String) As TYPE_CLIENTRow
            Return CType(Me.Rows.Find(New Object() {type_client}),TYPE_CLIENTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TYPE_CLIENTDataTable = CType(MyBase.Clone,TYPE_CLIENTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TYPE_CLIENTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columntype_client = MyBase.Columns("type_client")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columntype_client = New Global.System.Data.DataColumn("type_client", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntype_client)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columntype_client}, true))
            Me.columntype_client.AllowDBNull = false
            Me.columntype_client.Unique = true
            Me.columntype_client.MaxLength = 1000
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTYPE_CLIENTRow() As TYPE_CLIENTRow
            Return CType(Me.NewRow,TYPE_CLIENTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TYPE_CLIENTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TYPE_CLIENTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TYPE_CLIENTRowChangedEvent) Is Nothing) Then
                RaiseEvent TYPE_CLIENTRowChanged(Me, New TYPE_CLIENTRowChangeEvent(CType(e.Row,TYPE_CLIENTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TYPE_CLIENTRowChangingEvent) Is Nothing) Then
                RaiseEvent TYPE_CLIENTRowChanging(Me, New TYPE_CLIENTRowChangeEvent(CType(e.Row,TYPE_CLIENTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TYPE_CLIENTRowDeletedEvent) Is Nothing) Then
                RaiseEvent TYPE_CLIENTRowDeleted(Me, New TYPE_CLIENTRowChangeEvent(CType(e.Row,TYPE_CLIENTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TYPE_CLIENTRowDeletingEvent) Is Nothing) Then
                RaiseEvent TYPE_CLIENTRowDeleting(Me, New TYPE_CLIENTRowChangeEvent(CType(e.Row,TYPE_CLIENTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTYPE_CLIENTRow(ByVal row As TYPE_CLIENTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As GESTION_COMMERCIALEDataSet = New GESTION_COMMERCIALEDataSet
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "TYPE_CLIENTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class CATEGORIE_CLIENTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncategorie_client As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CATEGORIE_CLIENT"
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
        Public ReadOnly Property categorie_clientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncategorie_client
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CATEGORIE_CLIENTRow
            Get
                Return CType(Me.Rows(index),CATEGORIE_CLIENTRow)
            End Get
        End Property
        
        Public Event CATEGORIE_CLIENTRowChanging As CATEGORIE_CLIENTRowChangeEventHandler
        
        Public Event CATEGORIE_CLIENTRowChanged As CATEGORIE_CLIENTRowChangeEventHandler
        
        Public Event CATEGORIE_CLIENTRowDeleting As CATEGORIE_CLIENTRowChangeEventHandler
        
        Public Event CATEGORIE_CLIENTRowDeleted As CATEGORIE_CLIENTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCATEGORIE_CLIENTRow(ByVal row As CATEGORIE_CLIENTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCATEGORIE_CLIENTRow(ByVal categorie_client As String) As CATEGORIE_CLIENTRow
            Dim rowCATEGORIE_CLIENTRow As CATEGORIE_CLIENTRow = CType(Me.NewRow,CATEGORIE_CLIENTRow)
            Dim columnValuesArray() As Object = New Object() {categorie_client}
            rowCATEGORIE_CLIENTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCATEGORIE_CLIENTRow)
            Return rowCATEGORIE_CLIENTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBycategorie_client(ByVal categorie_client As String) As CATEGORIE_CLIENTRow
            Return CType(Me.Rows.Find(New Object() {categorie_client}),CATEGORIE_CLIENTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CATEGORIE_CLIENTDataTable = CType(MyBase.Clone,CATEGORIE_CLIENTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CATEGORIE_CLIENTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncategorie_client = MyBase.Columns("categorie_client")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncategorie_client = New Global.System.Data.DataColumn("categorie_client", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncategorie_client)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncategorie_client}, true))
            Me.columncategorie_client.AllowDBNull = false
            Me.columncategorie_client.Unique = true
            Me.columncategorie_client.MaxLength = 1000
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCATEGORIE_CLIENTRow() As CATEGORIE_CLIENTRow
            Return CType(Me.NewRow,CATEGORIE_CLIENTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CATEGORIE_CLIENTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CATEGORIE_CLIENTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CATEGORIE_CLIENTRowChangedEvent) Is Nothing) Then
                RaiseEvent CATEGORIE_CLIENTRowChanged(Me, New CATEGORIE_CLIENTRowChangeEvent(CType(e.Row,CATEGORIE_CLIENTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CATEGORIE_CLIENTRowChangingEvent) Is Nothing) Then
                RaiseEvent CATEGORIE_CLIENTRowChanging(Me, New CATEGORIE_CLIENTRowChangeEvent(CType(e.Row,CATEGORIE_CLIENTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CATEGORIE_CLIENTRowDeletedEvent) Is Nothing) Then
                RaiseEvent CATEGORIE_CLIENTRowDeleted(Me, New CATEGORIE_CLIENTRowChangeEvent(CType(e.Row,CATEGORIE_CLIENTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CATEGORIE_CLIENTRowDeletingEvent) Is Nothing) Then
                RaiseEvent CATEGORIE_CLIENTRowDeleting(Me, New CATEGORIE_CLIENTRowChangeEvent(CType(e.Row,CATEGORIE_CLIENTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCATEGORIE_CLIENTRow(ByVal row As CATEGORIE_CLIENTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As GESTION_COMMERCIALEDataSet = New GESTION_COMMERCIALEDataSet
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "CATEGORIE_CLIENTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class CLIENTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncode_client As Global.System.Data.DataColumn
        
        Private columntype_client As Global.System.Data.DataColumn
        
        Private columncategorie_client As Global.System.Data.DataColumn
        
        Private columnnom_client As Global.System.Data.DataColumn
        
        Private columnaddresse_client As Global.System.Data.DataColumn
        
        Private columncode_postal_client As Global.System.Data.DataColumn
        
        Private columnville_client As Global.System.Data.DataColumn
        
        Private columntelephone_client As Global.System.Data.DataColumn
        
        Private columnportable_client As Global.System.Data.DataColumn
        
        Private columnfax_client As Global.System.Data.DataColumn
        
        Private columnsite_web_client As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CLIENT"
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
        Public ReadOnly Property code_clientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncode_client
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property type_clientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntype_client
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property categorie_clientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncategorie_client
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nom_clientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnom_client
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property addresse_clientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaddresse_client
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property code_postal_clientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncode_postal_client
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ville_clientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnville_client
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property telephone_clientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntelephone_client
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property portable_clientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnportable_client
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fax_clientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfax_client
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property site_web_clientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsite_web_client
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CLIENTRow
            Get
                Return CType(Me.Rows(index),CLIENTRow)
            End Get
        End Property
        
        Public Event CLIENTRowChanging As CLIENTRowChangeEventHandler
        
        Public Event CLIENTRowChanged As CLIENTRowChangeEventHandler
        
        Public Event CLIENTRowDeleting As CLIENTRowChangeEventHandler
        
        Public Event CLIENTRowDeleted As CLIENTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCLIENTRow(ByVal row As CLIENTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCLIENTRow(ByVal parentTYPE_CLIENTRowByTYPE_CLIENTCLIENT As TYPE_CLIENTRow, ByVal parentCATEGORIE_CLIENTRowByCATEGORIE_CLIENTCLIENT As CATEGORIE_CLIENTRow, ByVal nom_client As String, ByVal addresse_client As String, ByVal code_postal_client As String, ByVal ville_client As String, ByVal telephone_client As String, ByVal portable_client As String, ByVal fax_client As String, ByVal site_web_client As String) As CLIENTRow
            Dim rowCLIENTRow As CLIENTRow = CType(Me.NewRow,CLIENTRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, parentTYPE_CLIENTRowByTYPE_CLIENTCLIENT(0), parentCATEGORIE_CLIENTRowByCATEGORIE_CLIENTCLIENT(0), nom_client, addresse_client, code_postal_client, ville_client, telephone_client, portable_client, fax_client, site_web_client}
            rowCLIENTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCLIENTRow)
            Return rowCLIENTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBycode_client(ByVal code_client As Integer) As CLIENTRow
            Return CType(Me.Rows.Find(New Object() {code_client}),CLIENTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CLIENTDataTable = CType(MyBase.Clone,CLIENTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CLIENTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncode_client = MyBase.Columns("code_client")
            Me.columntype_client = MyBase.Columns("type_client")
            Me.columncategorie_client = MyBase.Columns("categorie_client")
            Me.columnnom_client = MyBase.Columns("nom_client")
            Me.columnaddresse_client = MyBase.Columns("addresse_client")
            Me.columncode_postal_client = MyBase.Columns("code_postal_client")
            Me.columnville_client = MyBase.Columns("ville_client")
            Me.columntelephone_client = MyBase.Columns("telephone_client")
            Me.columnportable_client = MyBase.Columns("portable_client")
            Me.columnfax_client = MyBase.Columns("fax_client")
            Me.columnsite_web_client = MyBase.Columns("site_web_client")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncode_client = New Global.System.Data.DataColumn("code_client", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncode_client)
            Me.columntype_client = New Global.System.Data.DataColumn("type_client", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntype_client)
            Me.columncategorie_client = New Global.System.Data.DataColumn("categorie_client", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncategorie_client)
            Me.columnnom_client = New Global.System.Data.DataColumn("nom_client", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnom_client)
            Me.columnaddresse_client = New Global.System.Data.DataColumn("addresse_client", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaddresse_client)
            Me.columncode_postal_client = New Global.System.Data.DataColumn("code_postal_client", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncode_postal_client)
            Me.columnville_client = New Global.System.Data.DataColumn("ville_client", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnville_client)
            Me.columntelephone_client = New Global.System.Data.DataColumn("telephone_client", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntelephone_client)
            Me.columnportable_client = New Global.System.Data.DataColumn("portable_client", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnportable_client)
            Me.columnfax_client = New Global.System.Data.DataColumn("fax_client", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfax_client)
            Me.columnsite_web_client = New Global.System.Data.DataColumn("site_web_client", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsite_web_client)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncode_client}, true))
            Me.columncode_client.AutoIncrement = true
            Me.columncode_client.AutoIncrementSeed = -1
            Me.columncode_client.AutoIncrementStep = -1
            Me.columncode_client.AllowDBNull = false
            Me.columncode_client.Unique = true
            Me.columntype_client.DefaultValue = CType("Facturation",String)
            Me.columntype_client.MaxLength = 200
            Me.columncategorie_client.DefaultValue = CType("Entreprise",String)
            Me.columncategorie_client.MaxLength = 200
            Me.columnnom_client.MaxLength = 1000
            Me.columnaddresse_client.MaxLength = 536870910
            Me.columncode_postal_client.MaxLength = 255
            Me.columnville_client.MaxLength = 200
            Me.columntelephone_client.MaxLength = 255
            Me.columnportable_client.MaxLength = 255
            Me.columnfax_client.MaxLength = 255
            Me.columnsite_web_client.MaxLength = 250
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCLIENTRow() As CLIENTRow
            Return CType(Me.NewRow,CLIENTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CLIENTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CLIENTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CLIENTRowChangedEvent) Is Nothing) Then
                RaiseEvent CLIENTRowChanged(Me, New CLIENTRowChangeEvent(CType(e.Row,CLIENTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CLIENTRowChangingEvent) Is Nothing) Then
                RaiseEvent CLIENTRowChanging(Me, New CLIENTRowChangeEvent(CType(e.Row,CLIENTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CLIENTRowDeletedEvent) Is Nothing) Then
                RaiseEvent CLIENTRowDeleted(Me, New CLIENTRowChangeEvent(CType(e.Row,CLIENTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CLIENTRowDeletingEvent) Is Nothing) Then
                RaiseEvent CLIENTRowDeleting(Me, New CLIENTRowChangeEvent(CType(e.Row,CLIENTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCLIENTRow(ByVal row As CLIENTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As GESTION_COMMERCIALEDataSet = New GESTION_COMMERCIALEDataSet
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "CLIENTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class CONTACTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncode_contact As Global.System.Data.DataColumn
        
        Private columncode_client As Global.System.Data.DataColumn
        
        Private columntype_contact As Global.System.Data.DataColumn
        
        Private columngenre_contact As Global.System.Data.DataColumn
        
        Private columnfonction_contact As Global.System.Data.DataColumn
        
        Private columnnom_contact As Global.System.Data.DataColumn
        
        Private columnprenom_contact As Global.System.Data.DataColumn
        
        Private columnaddresse_contact As Global.System.Data.DataColumn
        
        Private columnaddresse2_contact As Global.System.Data.DataColumn
        
        Private columnville_contact As Global.System.Data.DataColumn
        
        Private columncodepostal_contact As Global.System.Data.DataColumn
        
        Private columnpays_contact As Global.System.Data.DataColumn
        
        Private columnemail_contact As Global.System.Data.DataColumn
        
        Private columntelephone_contact As Global.System.Data.DataColumn
        
        Private columnportable_contact As Global.System.Data.DataColumn
        
        Private columnfax_contact As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CONTACT"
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
        Public ReadOnly Property code_contactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncode_contact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property code_clientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncode_client
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property type_contactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntype_contact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property genre_contactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngenre_contact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fonction_contactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfonction_contact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nom_contactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnom_contact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property prenom_contactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprenom_contact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property addresse_contactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaddresse_contact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property addresse2_contactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaddresse2_contact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ville_contactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnville_contact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codepostal_contactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodepostal_contact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pays_contactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpays_contact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property email_contactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnemail_contact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property telephone_contactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntelephone_contact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property portable_contactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnportable_contact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fax_contactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfax_contact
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CONTACTRow
            Get
                Return CType(Me.Rows(index),CONTACTRow)
            End Get
        End Property
        
        Public Event CONTACTRowChanging As CONTACTRowChangeEventHandler
        
        Public Event CONTACTRowChanged As CONTACTRowChangeEventHandler
        
        Public Event CONTACTRowDeleting As CONTACTRowChangeEventHandler
        
        Public Event CONTACTRowDeleted As CONTACTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCONTACTRow(ByVal row As CONTACTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCONTACTRow(ByVal parentCLIENTRowByCLIENTCONTACT As CLIENTRow, ByVal parentTYPE_CONTACTRowByTYPE_CONTACTCONTACT As TYPE_CONTACTRow, ByVal parentGENRE_CONTACTRowByGENRE_CONTACTCONTACT As GENRE_CONTACTRow, ByVal parentFONCTION_CONTACTRowByFONCTION_CONTACTCONTACT As FONCTION_CONTACTRow, ByVal nom_contact As String, ByVal prenom_contact As String, ByVal addresse_contact As String, ByVal addresse2_contact As String, ByVal ville_contact As String, ByVal codepostal_contact As String, ByVal pays_contact As String, ByVal email_contact As String, ByVal telephone_contact As String, ByVal portable_contact As String, ByVal fax_contact As String) As CONTACTRow
            Dim rowCONTACTRow As CONTACTRow = CType(Me.NewRow,CONTACTRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, parentCLIENTRowByCLIENTCONTACT(0), parentTYPE_CONTACTRowByTYPE_CONTACTCONTACT(0), parentGENRE_CONTACTRowByGENRE_CONTACTCONTACT(0), parentFONCTION_CONTACTRowByFONCTION_CONTACTCONTACT(0), nom_contact, prenom_contact, addresse_contact, addresse2_contact, ville_contact, codepostal_contact, pays_contact, email_contact, telephone_contact, portable_contact, fax_contact}
            rowCONTACTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCONTACTRow)
            Return rowCONTACTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBycode_contact(ByVal code_contact As Integer) As CONTACTRow
            Return CType(Me.Rows.Find(New Object() {code_contact}),CONTACTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CONTACTDataTable = CType(MyBase.Clone,CONTACTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CONTACTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncode_contact = MyBase.Columns("code_contact")
            Me.columncode_client = MyBase.Columns("code_client")
            Me.columntype_contact = MyBase.Columns("type_contact")
            Me.columngenre_contact = MyBase.Columns("genre_contact")
            Me.columnfonction_contact = MyBase.Columns("fonction_contact")
            Me.columnnom_contact = MyBase.Columns("nom_contact")
            Me.columnprenom_contact = MyBase.Columns("prenom_contact")
            Me.columnaddresse_contact = MyBase.Columns("addresse_contact")
            Me.columnaddresse2_contact = MyBase.Columns("addresse2_contact")
            Me.columnville_contact = MyBase.Columns("ville_contact")
            Me.columncodepostal_contact = MyBase.Columns("codepostal_contact")
            Me.columnpays_contact = MyBase.Columns("pays_contact")
            Me.columnemail_contact = MyBase.Columns("email_contact")
            Me.columntelephone_contact = MyBase.Columns("telephone_contact")
            Me.columnportable_contact = MyBase.Columns("portable_contact")
            Me.columnfax_contact = MyBase.Columns("fax_contact")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncode_contact = New Global.System.Data.DataColumn("code_contact", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncode_contact)
            Me.columncode_client = New Global.System.Data.DataColumn("code_client", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncode_client)
            Me.columntype_contact = New Global.System.Data.DataColumn("type_contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntype_contact)
            Me.columngenre_contact = New Global.System.Data.DataColumn("genre_contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngenre_contact)
            Me.columnfonction_contact = New Global.System.Data.DataColumn("fonction_contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfonction_contact)
            Me.columnnom_contact = New Global.System.Data.DataColumn("nom_contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnom_contact)
            Me.columnprenom_contact = New Global.System.Data.DataColumn("prenom_contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprenom_contact)
            Me.columnaddresse_contact = New Global.System.Data.DataColumn("addresse_contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaddresse_contact)
            Me.columnaddresse2_contact = New Global.System.Data.DataColumn("addresse2_contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaddresse2_contact)
            Me.columnville_contact = New Global.System.Data.DataColumn("ville_contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnville_contact)
            Me.columncodepostal_contact = New Global.System.Data.DataColumn("codepostal_contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodepostal_contact)
            Me.columnpays_contact = New Global.System.Data.DataColumn("pays_contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpays_contact)
            Me.columnemail_contact = New Global.System.Data.DataColumn("email_contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnemail_contact)
            Me.columntelephone_contact = New Global.System.Data.DataColumn("telephone_contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntelephone_contact)
            Me.columnportable_contact = New Global.System.Data.DataColumn("portable_contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnportable_contact)
            Me.columnfax_contact = New Global.System.Data.DataColumn("fax_contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfax_contact)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncode_contact}, true))
            Me.columncode_contact.AutoIncrement = true
            Me.columncode_contact.AutoIncrementSeed = -1
            Me.columncode_contact.AutoIncrementStep = -1
            Me.columncode_contact.AllowDBNull = false
            Me.columncode_contact.Unique = true
            Me.columntype_contact.MaxLength = 255
            Me.columngenre_contact.MaxLength = 255
            Me.columnfonction_contact.MaxLength = 255
            Me.columnnom_contact.MaxLength = 255
            Me.columnprenom_contact.MaxLength = 255
            Me.columnaddresse_contact.MaxLength = 255
            Me.columnaddresse2_contact.MaxLength = 255
            Me.columnville_contact.MaxLength = 255
            Me.columncodepostal_contact.MaxLength = 255
            Me.columnpays_contact.MaxLength = 255
            Me.columnemail_contact.MaxLength = 255
            Me.columntelephone_contact.MaxLength = 255
            Me.columnportable_contact.MaxLength = 255
            Me.columnfax_contact.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCONTACTRow() As CONTACTRow
            Return CType(Me.NewRow,CONTACTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CONTACTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CONTACTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CONTACTRowChangedEvent) Is Nothing) Then
                RaiseEvent CONTACTRowChanged(Me, New CONTACTRowChangeEvent(CType(e.Row,CONTACTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CONTACTRowChangingEvent) Is Nothing) Then
                RaiseEvent CONTACTRowChanging(Me, New CONTACTRowChangeEvent(CType(e.Row,CONTACTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CONTACTRowDeletedEvent) Is Nothing) Then
                RaiseEvent CONTACTRowDeleted(Me, New CONTACTRowChangeEvent(CType(e.Row,CONTACTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CONTACTRowDeletingEvent) Is Nothing) Then
                RaiseEvent CONTACTRowDeleting(Me, New CONTACTRowChangeEvent(CType(e.Row,CONTACTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCONTACTRow(ByVal row As CONTACTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As GESTION_COMMERCIALEDataSet = New GESTION_COMMERCIALEDataSet
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "CONTACTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class FONCTION_CONTACTRow
        Inherits Global.System.Data.DataRow
        
        Private tableFONCTION_CONTACT As FONCTION_CONTACTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFONCTION_CONTACT = CType(Me.Table,FONCTION_CONTACTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fonction_contact() As String
            Get
                Return CType(Me(Me.tableFONCTION_CONTACT.fonction_contactColumn),String)
            End Get
            Set
                Me(Me.tableFONCTION_CONTACT.fonction_contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCONTACTRows() As CONTACTRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("FONCTION_CONTACTCONTACT")),CONTACTRow())
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class GENRE_CONTACTRow
        Inherits Global.System.Data.DataRow
        
        Private tableGENRE_CONTACT As GENRE_CONTACTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGENRE_CONTACT = CType(Me.Table,GENRE_CONTACTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property genre_contact() As String
            Get
                Return CType(Me(Me.tableGENRE_CONTACT.genre_contactColumn),String)
            End Get
            Set
                Me(Me.tableGENRE_CONTACT.genre_contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCONTACTRows() As CONTACTRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("GENRE_CONTACTCONTACT")),CONTACTRow())
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TYPE_CONTACTRow
        Inherits Global.System.Data.DataRow
        
        Private tableTYPE_CONTACT As TYPE_CONTACTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTYPE_CONTACT = CType(Me.Table,TYPE_CONTACTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property type_contact() As String
            Get
                Return CType(Me(Me.tableTYPE_CONTACT.type_contactColumn),String)
            End Get
            Set
                Me(Me.tableTYPE_CONTACT.type_contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCONTACTRows() As CONTACTRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("TYPE_CONTACTCONTACT")),CONTACTRow())
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TYPE_CLIENTRow
        Inherits Global.System.Data.DataRow
        
        Private tableTYPE_CLIENT As TYPE_CLIENTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTYPE_CLIENT = CType(Me.Table,TYPE_CLIENTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property type_client() As String
            Get
                Return CType(Me(Me.tableTYPE_CLIENT.type_clientColumn),String)
            End Get
            Set
                Me(Me.tableTYPE_CLIENT.type_clientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCLIENTRows() As CLIENTRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("TYPE_CLIENTCLIENT")),CLIENTRow())
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CATEGORIE_CLIENTRow
        Inherits Global.System.Data.DataRow
        
        Private tableCATEGORIE_CLIENT As CATEGORIE_CLIENTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCATEGORIE_CLIENT = CType(Me.Table,CATEGORIE_CLIENTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property categorie_client() As String
            Get
                Return CType(Me(Me.tableCATEGORIE_CLIENT.categorie_clientColumn),String)
            End Get
            Set
                Me(Me.tableCATEGORIE_CLIENT.categorie_clientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCLIENTRows() As CLIENTRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("CATEGORIE_CLIENTCLIENT")),CLIENTRow())
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CLIENTRow
        Inherits Global.System.Data.DataRow
        
        Private tableCLIENT As CLIENTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCLIENT = CType(Me.Table,CLIENTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code_client() As Integer
            Get
                Return CType(Me(Me.tableCLIENT.code_clientColumn),Integer)
            End Get
            Set
                Me(Me.tableCLIENT.code_clientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property type_client() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLIENT.type_clientColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'type_client' in table 'CLIENT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENT.type_clientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property categorie_client() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLIENT.categorie_clientColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'categorie_client' in table 'CLIENT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENT.categorie_clientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nom_client() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLIENT.nom_clientColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nom_client' in table 'CLIENT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENT.nom_clientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property addresse_client() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLIENT.addresse_clientColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'addresse_client' in table 'CLIENT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENT.addresse_clientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code_postal_client() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLIENT.code_postal_clientColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'code_postal_client' in table 'CLIENT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENT.code_postal_clientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ville_client() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLIENT.ville_clientColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ville_client' in table 'CLIENT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENT.ville_clientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property telephone_client() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLIENT.telephone_clientColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'telephone_client' in table 'CLIENT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENT.telephone_clientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property portable_client() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLIENT.portable_clientColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'portable_client' in table 'CLIENT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENT.portable_clientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fax_client() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLIENT.fax_clientColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fax_client' in table 'CLIENT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENT.fax_clientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property site_web_client() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLIENT.site_web_clientColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'site_web_client' in table 'CLIENT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENT.site_web_clientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CATEGORIE_CLIENTRow() As CATEGORIE_CLIENTRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("CATEGORIE_CLIENTCLIENT")),CATEGORIE_CLIENTRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("CATEGORIE_CLIENTCLIENT"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TYPE_CLIENTRow() As TYPE_CLIENTRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("TYPE_CLIENTCLIENT")),TYPE_CLIENTRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("TYPE_CLIENTCLIENT"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istype_clientNull() As Boolean
            Return Me.IsNull(Me.tableCLIENT.type_clientColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settype_clientNull()
            Me(Me.tableCLIENT.type_clientColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscategorie_clientNull() As Boolean
            Return Me.IsNull(Me.tableCLIENT.categorie_clientColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcategorie_clientNull()
            Me(Me.tableCLIENT.categorie_clientColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnom_clientNull() As Boolean
            Return Me.IsNull(Me.tableCLIENT.nom_clientColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnom_clientNull()
            Me(Me.tableCLIENT.nom_clientColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isaddresse_clientNull() As Boolean
            Return Me.IsNull(Me.tableCLIENT.addresse_clientColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setaddresse_clientNull()
            Me(Me.tableCLIENT.addresse_clientColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscode_postal_clientNull() As Boolean
            Return Me.IsNull(Me.tableCLIENT.code_postal_clientColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcode_postal_clientNull()
            Me(Me.tableCLIENT.code_postal_clientColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isville_clientNull() As Boolean
            Return Me.IsNull(Me.tableCLIENT.ville_clientColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setville_clientNull()
            Me(Me.tableCLIENT.ville_clientColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istelephone_clientNull() As Boolean
            Return Me.IsNull(Me.tableCLIENT.telephone_clientColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settelephone_clientNull()
            Me(Me.tableCLIENT.telephone_clientColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isportable_clientNull() As Boolean
            Return Me.IsNull(Me.tableCLIENT.portable_clientColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setportable_clientNull()
            Me(Me.tableCLIENT.portable_clientColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isfax_clientNull() As Boolean
            Return Me.IsNull(Me.tableCLIENT.fax_clientColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setfax_clientNull()
            Me(Me.tableCLIENT.fax_clientColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issite_web_clientNull() As Boolean
            Return Me.IsNull(Me.tableCLIENT.site_web_clientColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsite_web_clientNull()
            Me(Me.tableCLIENT.site_web_clientColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCONTACTRows() As CONTACTRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("CLIENTCONTACT")),CONTACTRow())
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CONTACTRow
        Inherits Global.System.Data.DataRow
        
        Private tableCONTACT As CONTACTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCONTACT = CType(Me.Table,CONTACTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code_contact() As Integer
            Get
                Return CType(Me(Me.tableCONTACT.code_contactColumn),Integer)
            End Get
            Set
                Me(Me.tableCONTACT.code_contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code_client() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCONTACT.code_clientColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'code_client' in table 'CONTACT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTACT.code_clientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property type_contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONTACT.type_contactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'type_contact' in table 'CONTACT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTACT.type_contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property genre_contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONTACT.genre_contactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'genre_contact' in table 'CONTACT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTACT.genre_contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fonction_contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONTACT.fonction_contactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fonction_contact' in table 'CONTACT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTACT.fonction_contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nom_contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONTACT.nom_contactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nom_contact' in table 'CONTACT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTACT.nom_contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prenom_contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONTACT.prenom_contactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prenom_contact' in table 'CONTACT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTACT.prenom_contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property addresse_contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONTACT.addresse_contactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'addresse_contact' in table 'CONTACT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTACT.addresse_contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property addresse2_contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONTACT.addresse2_contactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'addresse2_contact' in table 'CONTACT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTACT.addresse2_contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ville_contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONTACT.ville_contactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ville_contact' in table 'CONTACT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTACT.ville_contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codepostal_contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONTACT.codepostal_contactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codepostal_contact' in table 'CONTACT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTACT.codepostal_contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pays_contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONTACT.pays_contactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pays_contact' in table 'CONTACT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTACT.pays_contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property email_contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONTACT.email_contactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'email_contact' in table 'CONTACT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTACT.email_contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property telephone_contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONTACT.telephone_contactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'telephone_contact' in table 'CONTACT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTACT.telephone_contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property portable_contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONTACT.portable_contactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'portable_contact' in table 'CONTACT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTACT.portable_contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fax_contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONTACT.fax_contactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fax_contact' in table 'CONTACT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTACT.fax_contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CLIENTRow() As CLIENTRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("CLIENTCONTACT")),CLIENTRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("CLIENTCONTACT"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FONCTION_CONTACTRow() As FONCTION_CONTACTRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FONCTION_CONTACTCONTACT")),FONCTION_CONTACTRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FONCTION_CONTACTCONTACT"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GENRE_CONTACTRow() As GENRE_CONTACTRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("GENRE_CONTACTCONTACT")),GENRE_CONTACTRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("GENRE_CONTACTCONTACT"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TYPE_CONTACTRow() As TYPE_CONTACTRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("TYPE_CONTACTCONTACT")),TYPE_CONTACTRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("TYPE_CONTACTCONTACT"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscode_clientNull() As Boolean
            Return Me.IsNull(Me.tableCONTACT.code_clientColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcode_clientNull()
            Me(Me.tableCONTACT.code_clientColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istype_contactNull() As Boolean
            Return Me.IsNull(Me.tableCONTACT.type_contactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settype_contactNull()
            Me(Me.tableCONTACT.type_contactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isgenre_contactNull() As Boolean
            Return Me.IsNull(Me.tableCONTACT.genre_contactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setgenre_contactNull()
            Me(Me.tableCONTACT.genre_contactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isfonction_contactNull() As Boolean
            Return Me.IsNull(Me.tableCONTACT.fonction_contactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setfonction_contactNull()
            Me(Me.tableCONTACT.fonction_contactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnom_contactNull() As Boolean
            Return Me.IsNull(Me.tableCONTACT.nom_contactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnom_contactNull()
            Me(Me.tableCONTACT.nom_contactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprenom_contactNull() As Boolean
            Return Me.IsNull(Me.tableCONTACT.prenom_contactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprenom_contactNull()
            Me(Me.tableCONTACT.prenom_contactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isaddresse_contactNull() As Boolean
            Return Me.IsNull(Me.tableCONTACT.addresse_contactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setaddresse_contactNull()
            Me(Me.tableCONTACT.addresse_contactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isaddresse2_contactNull() As Boolean
            Return Me.IsNull(Me.tableCONTACT.addresse2_contactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setaddresse2_contactNull()
            Me(Me.tableCONTACT.addresse2_contactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isville_contactNull() As Boolean
            Return Me.IsNull(Me.tableCONTACT.ville_contactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setville_contactNull()
            Me(Me.tableCONTACT.ville_contactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscodepostal_contactNull() As Boolean
            Return Me.IsNull(Me.tableCONTACT.codepostal_contactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcodepostal_contactNull()
            Me(Me.tableCONTACT.codepostal_contactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispays_contactNull() As Boolean
            Return Me.IsNull(Me.tableCONTACT.pays_contactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpays_contactNull()
            Me(Me.tableCONTACT.pays_contactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isemail_contactNull() As Boolean
            Return Me.IsNull(Me.tableCONTACT.email_contactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setemail_contactNull()
            Me(Me.tableCONTACT.email_contactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istelephone_contactNull() As Boolean
            Return Me.IsNull(Me.tableCONTACT.telephone_contactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settelephone_contactNull()
            Me(Me.tableCONTACT.telephone_contactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isportable_contactNull() As Boolean
            Return Me.IsNull(Me.tableCONTACT.portable_contactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setportable_contactNull()
            Me(Me.tableCONTACT.portable_contactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isfax_contactNull() As Boolean
            Return Me.IsNull(Me.tableCONTACT.fax_contactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setfax_contactNull()
            Me(Me.tableCONTACT.fax_contactColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class FONCTION_CONTACTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As FONCTION_CONTACTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As FONCTION_CONTACTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As FONCTION_CONTACTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class GENRE_CONTACTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GENRE_CONTACTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As GENRE_CONTACTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As GENRE_CONTACTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TYPE_CONTACTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TYPE_CONTACTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TYPE_CONTACTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TYPE_CONTACTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TYPE_CLIENTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TYPE_CLIENTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TYPE_CLIENTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TYPE_CLIENTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CATEGORIE_CLIENTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CATEGORIE_CLIENTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CATEGORIE_CLIENTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CATEGORIE_CLIENTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CLIENTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CLIENTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CLIENTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CLIENTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CONTACTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CONTACTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CONTACTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CONTACTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
