'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("MitumoriDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class MitumoriDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableDataDate As DataDateDataTable

    Private tableEstimateCalc As EstimateCalcDataTable

    Private tableEstimatePrice As EstimatePriceDataTable

    Private tableEstimatePrice_Remain As EstimatePrice_RemainDataTable

    Private tableEstimatePrice_TEMP As EstimatePrice_TEMPDataTable

    Private tableInputedCode As InputedCodeDataTable

    Private tableInputedCode_TEMP As InputedCode_TEMPDataTable

    Private tableMEDIS As MEDISDataTable

    Private tableNHI As NHIDataTable

    Private tableNHI_Code As NHI_CodeDataTable

    Private tableProductMaster As ProductMasterDataTable

    Private tableSaveCrossCalc As SaveCrossCalcDataTable

    Private tableSavedData As SavedDataDataTable

    Private tableSaveEstimateCalc As SaveEstimateCalcDataTable

    Private tableSaveEstimatePrice As SaveEstimatePriceDataTable

    Private tableSaveWSNameRep As SaveWSNameRepDataTable

    Private tableSelectedPrdNo As SelectedPrdNoDataTable

    Private tableWSName As WSNameDataTable

    Private tableWSNameRep As WSNameRepDataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("DataDate")) Is Nothing) Then
                MyBase.Tables.Add(New DataDateDataTable(ds.Tables("DataDate")))
            End If
            If (Not (ds.Tables("EstimateCalc")) Is Nothing) Then
                MyBase.Tables.Add(New EstimateCalcDataTable(ds.Tables("EstimateCalc")))
            End If
            If (Not (ds.Tables("EstimatePrice")) Is Nothing) Then
                MyBase.Tables.Add(New EstimatePriceDataTable(ds.Tables("EstimatePrice")))
            End If
            If (Not (ds.Tables("EstimatePrice_Remain")) Is Nothing) Then
                MyBase.Tables.Add(New EstimatePrice_RemainDataTable(ds.Tables("EstimatePrice_Remain")))
            End If
            If (Not (ds.Tables("EstimatePrice_TEMP")) Is Nothing) Then
                MyBase.Tables.Add(New EstimatePrice_TEMPDataTable(ds.Tables("EstimatePrice_TEMP")))
            End If
            If (Not (ds.Tables("InputedCode")) Is Nothing) Then
                MyBase.Tables.Add(New InputedCodeDataTable(ds.Tables("InputedCode")))
            End If
            If (Not (ds.Tables("InputedCode_TEMP")) Is Nothing) Then
                MyBase.Tables.Add(New InputedCode_TEMPDataTable(ds.Tables("InputedCode_TEMP")))
            End If
            If (Not (ds.Tables("MEDIS")) Is Nothing) Then
                MyBase.Tables.Add(New MEDISDataTable(ds.Tables("MEDIS")))
            End If
            If (Not (ds.Tables("NHI")) Is Nothing) Then
                MyBase.Tables.Add(New NHIDataTable(ds.Tables("NHI")))
            End If
            If (Not (ds.Tables("NHI_Code")) Is Nothing) Then
                MyBase.Tables.Add(New NHI_CodeDataTable(ds.Tables("NHI_Code")))
            End If
            If (Not (ds.Tables("ProductMaster")) Is Nothing) Then
                MyBase.Tables.Add(New ProductMasterDataTable(ds.Tables("ProductMaster")))
            End If
            If (Not (ds.Tables("SaveCrossCalc")) Is Nothing) Then
                MyBase.Tables.Add(New SaveCrossCalcDataTable(ds.Tables("SaveCrossCalc")))
            End If
            If (Not (ds.Tables("SavedData")) Is Nothing) Then
                MyBase.Tables.Add(New SavedDataDataTable(ds.Tables("SavedData")))
            End If
            If (Not (ds.Tables("SaveEstimateCalc")) Is Nothing) Then
                MyBase.Tables.Add(New SaveEstimateCalcDataTable(ds.Tables("SaveEstimateCalc")))
            End If
            If (Not (ds.Tables("SaveEstimatePrice")) Is Nothing) Then
                MyBase.Tables.Add(New SaveEstimatePriceDataTable(ds.Tables("SaveEstimatePrice")))
            End If
            If (Not (ds.Tables("SaveWSNameRep")) Is Nothing) Then
                MyBase.Tables.Add(New SaveWSNameRepDataTable(ds.Tables("SaveWSNameRep")))
            End If
            If (Not (ds.Tables("SelectedPrdNo")) Is Nothing) Then
                MyBase.Tables.Add(New SelectedPrdNoDataTable(ds.Tables("SelectedPrdNo")))
            End If
            If (Not (ds.Tables("WSName")) Is Nothing) Then
                MyBase.Tables.Add(New WSNameDataTable(ds.Tables("WSName")))
            End If
            If (Not (ds.Tables("WSNameRep")) Is Nothing) Then
                MyBase.Tables.Add(New WSNameRepDataTable(ds.Tables("WSNameRep")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property DataDate() As DataDateDataTable
        Get
            Return Me.tableDataDate
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property EstimateCalc() As EstimateCalcDataTable
        Get
            Return Me.tableEstimateCalc
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property EstimatePrice() As EstimatePriceDataTable
        Get
            Return Me.tableEstimatePrice
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property EstimatePrice_Remain() As EstimatePrice_RemainDataTable
        Get
            Return Me.tableEstimatePrice_Remain
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property EstimatePrice_TEMP() As EstimatePrice_TEMPDataTable
        Get
            Return Me.tableEstimatePrice_TEMP
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property InputedCode() As InputedCodeDataTable
        Get
            Return Me.tableInputedCode
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property InputedCode_TEMP() As InputedCode_TEMPDataTable
        Get
            Return Me.tableInputedCode_TEMP
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property MEDIS() As MEDISDataTable
        Get
            Return Me.tableMEDIS
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property NHI() As NHIDataTable
        Get
            Return Me.tableNHI
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property NHI_Code() As NHI_CodeDataTable
        Get
            Return Me.tableNHI_Code
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ProductMaster() As ProductMasterDataTable
        Get
            Return Me.tableProductMaster
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property SaveCrossCalc() As SaveCrossCalcDataTable
        Get
            Return Me.tableSaveCrossCalc
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property SavedData() As SavedDataDataTable
        Get
            Return Me.tableSavedData
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property SaveEstimateCalc() As SaveEstimateCalcDataTable
        Get
            Return Me.tableSaveEstimateCalc
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property SaveEstimatePrice() As SaveEstimatePriceDataTable
        Get
            Return Me.tableSaveEstimatePrice
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property SaveWSNameRep() As SaveWSNameRepDataTable
        Get
            Return Me.tableSaveWSNameRep
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property SelectedPrdNo() As SelectedPrdNoDataTable
        Get
            Return Me.tableSelectedPrdNo
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property WSName() As WSNameDataTable
        Get
            Return Me.tableWSName
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property WSNameRep() As WSNameRepDataTable
        Get
            Return Me.tableWSNameRep
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As MitumoriDataSet = CType(MyBase.Clone, MitumoriDataSet)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("DataDate")) Is Nothing) Then
                MyBase.Tables.Add(New DataDateDataTable(ds.Tables("DataDate")))
            End If
            If (Not (ds.Tables("EstimateCalc")) Is Nothing) Then
                MyBase.Tables.Add(New EstimateCalcDataTable(ds.Tables("EstimateCalc")))
            End If
            If (Not (ds.Tables("EstimatePrice")) Is Nothing) Then
                MyBase.Tables.Add(New EstimatePriceDataTable(ds.Tables("EstimatePrice")))
            End If
            If (Not (ds.Tables("EstimatePrice_Remain")) Is Nothing) Then
                MyBase.Tables.Add(New EstimatePrice_RemainDataTable(ds.Tables("EstimatePrice_Remain")))
            End If
            If (Not (ds.Tables("EstimatePrice_TEMP")) Is Nothing) Then
                MyBase.Tables.Add(New EstimatePrice_TEMPDataTable(ds.Tables("EstimatePrice_TEMP")))
            End If
            If (Not (ds.Tables("InputedCode")) Is Nothing) Then
                MyBase.Tables.Add(New InputedCodeDataTable(ds.Tables("InputedCode")))
            End If
            If (Not (ds.Tables("InputedCode_TEMP")) Is Nothing) Then
                MyBase.Tables.Add(New InputedCode_TEMPDataTable(ds.Tables("InputedCode_TEMP")))
            End If
            If (Not (ds.Tables("MEDIS")) Is Nothing) Then
                MyBase.Tables.Add(New MEDISDataTable(ds.Tables("MEDIS")))
            End If
            If (Not (ds.Tables("NHI")) Is Nothing) Then
                MyBase.Tables.Add(New NHIDataTable(ds.Tables("NHI")))
            End If
            If (Not (ds.Tables("NHI_Code")) Is Nothing) Then
                MyBase.Tables.Add(New NHI_CodeDataTable(ds.Tables("NHI_Code")))
            End If
            If (Not (ds.Tables("ProductMaster")) Is Nothing) Then
                MyBase.Tables.Add(New ProductMasterDataTable(ds.Tables("ProductMaster")))
            End If
            If (Not (ds.Tables("SaveCrossCalc")) Is Nothing) Then
                MyBase.Tables.Add(New SaveCrossCalcDataTable(ds.Tables("SaveCrossCalc")))
            End If
            If (Not (ds.Tables("SavedData")) Is Nothing) Then
                MyBase.Tables.Add(New SavedDataDataTable(ds.Tables("SavedData")))
            End If
            If (Not (ds.Tables("SaveEstimateCalc")) Is Nothing) Then
                MyBase.Tables.Add(New SaveEstimateCalcDataTable(ds.Tables("SaveEstimateCalc")))
            End If
            If (Not (ds.Tables("SaveEstimatePrice")) Is Nothing) Then
                MyBase.Tables.Add(New SaveEstimatePriceDataTable(ds.Tables("SaveEstimatePrice")))
            End If
            If (Not (ds.Tables("SaveWSNameRep")) Is Nothing) Then
                MyBase.Tables.Add(New SaveWSNameRepDataTable(ds.Tables("SaveWSNameRep")))
            End If
            If (Not (ds.Tables("SelectedPrdNo")) Is Nothing) Then
                MyBase.Tables.Add(New SelectedPrdNoDataTable(ds.Tables("SelectedPrdNo")))
            End If
            If (Not (ds.Tables("WSName")) Is Nothing) Then
                MyBase.Tables.Add(New WSNameDataTable(ds.Tables("WSName")))
            End If
            If (Not (ds.Tables("WSNameRep")) Is Nothing) Then
                MyBase.Tables.Add(New WSNameRepDataTable(ds.Tables("WSNameRep")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDataDate = CType(MyBase.Tables("DataDate"), DataDateDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDataDate) Is Nothing) Then
                Me.tableDataDate.InitVars()
            End If
        End If
        Me.tableEstimateCalc = CType(MyBase.Tables("EstimateCalc"), EstimateCalcDataTable)
        If (initTable = True) Then
            If (Not (Me.tableEstimateCalc) Is Nothing) Then
                Me.tableEstimateCalc.InitVars()
            End If
        End If
        Me.tableEstimatePrice = CType(MyBase.Tables("EstimatePrice"), EstimatePriceDataTable)
        If (initTable = True) Then
            If (Not (Me.tableEstimatePrice) Is Nothing) Then
                Me.tableEstimatePrice.InitVars()
            End If
        End If
        Me.tableEstimatePrice_Remain = CType(MyBase.Tables("EstimatePrice_Remain"), EstimatePrice_RemainDataTable)
        If (initTable = True) Then
            If (Not (Me.tableEstimatePrice_Remain) Is Nothing) Then
                Me.tableEstimatePrice_Remain.InitVars()
            End If
        End If
        Me.tableEstimatePrice_TEMP = CType(MyBase.Tables("EstimatePrice_TEMP"), EstimatePrice_TEMPDataTable)
        If (initTable = True) Then
            If (Not (Me.tableEstimatePrice_TEMP) Is Nothing) Then
                Me.tableEstimatePrice_TEMP.InitVars()
            End If
        End If
        Me.tableInputedCode = CType(MyBase.Tables("InputedCode"), InputedCodeDataTable)
        If (initTable = True) Then
            If (Not (Me.tableInputedCode) Is Nothing) Then
                Me.tableInputedCode.InitVars()
            End If
        End If
        Me.tableInputedCode_TEMP = CType(MyBase.Tables("InputedCode_TEMP"), InputedCode_TEMPDataTable)
        If (initTable = True) Then
            If (Not (Me.tableInputedCode_TEMP) Is Nothing) Then
                Me.tableInputedCode_TEMP.InitVars()
            End If
        End If
        Me.tableMEDIS = CType(MyBase.Tables("MEDIS"), MEDISDataTable)
        If (initTable = True) Then
            If (Not (Me.tableMEDIS) Is Nothing) Then
                Me.tableMEDIS.InitVars()
            End If
        End If
        Me.tableNHI = CType(MyBase.Tables("NHI"), NHIDataTable)
        If (initTable = True) Then
            If (Not (Me.tableNHI) Is Nothing) Then
                Me.tableNHI.InitVars()
            End If
        End If
        Me.tableNHI_Code = CType(MyBase.Tables("NHI_Code"), NHI_CodeDataTable)
        If (initTable = True) Then
            If (Not (Me.tableNHI_Code) Is Nothing) Then
                Me.tableNHI_Code.InitVars()
            End If
        End If
        Me.tableProductMaster = CType(MyBase.Tables("ProductMaster"), ProductMasterDataTable)
        If (initTable = True) Then
            If (Not (Me.tableProductMaster) Is Nothing) Then
                Me.tableProductMaster.InitVars()
            End If
        End If
        Me.tableSaveCrossCalc = CType(MyBase.Tables("SaveCrossCalc"), SaveCrossCalcDataTable)
        If (initTable = True) Then
            If (Not (Me.tableSaveCrossCalc) Is Nothing) Then
                Me.tableSaveCrossCalc.InitVars()
            End If
        End If
        Me.tableSavedData = CType(MyBase.Tables("SavedData"), SavedDataDataTable)
        If (initTable = True) Then
            If (Not (Me.tableSavedData) Is Nothing) Then
                Me.tableSavedData.InitVars()
            End If
        End If
        Me.tableSaveEstimateCalc = CType(MyBase.Tables("SaveEstimateCalc"), SaveEstimateCalcDataTable)
        If (initTable = True) Then
            If (Not (Me.tableSaveEstimateCalc) Is Nothing) Then
                Me.tableSaveEstimateCalc.InitVars()
            End If
        End If
        Me.tableSaveEstimatePrice = CType(MyBase.Tables("SaveEstimatePrice"), SaveEstimatePriceDataTable)
        If (initTable = True) Then
            If (Not (Me.tableSaveEstimatePrice) Is Nothing) Then
                Me.tableSaveEstimatePrice.InitVars()
            End If
        End If
        Me.tableSaveWSNameRep = CType(MyBase.Tables("SaveWSNameRep"), SaveWSNameRepDataTable)
        If (initTable = True) Then
            If (Not (Me.tableSaveWSNameRep) Is Nothing) Then
                Me.tableSaveWSNameRep.InitVars()
            End If
        End If
        Me.tableSelectedPrdNo = CType(MyBase.Tables("SelectedPrdNo"), SelectedPrdNoDataTable)
        If (initTable = True) Then
            If (Not (Me.tableSelectedPrdNo) Is Nothing) Then
                Me.tableSelectedPrdNo.InitVars()
            End If
        End If
        Me.tableWSName = CType(MyBase.Tables("WSName"), WSNameDataTable)
        If (initTable = True) Then
            If (Not (Me.tableWSName) Is Nothing) Then
                Me.tableWSName.InitVars()
            End If
        End If
        Me.tableWSNameRep = CType(MyBase.Tables("WSNameRep"), WSNameRepDataTable)
        If (initTable = True) Then
            If (Not (Me.tableWSNameRep) Is Nothing) Then
                Me.tableWSNameRep.InitVars()
            End If
        End If
    End Sub

End Class
