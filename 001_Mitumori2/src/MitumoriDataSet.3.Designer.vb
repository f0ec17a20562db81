Partial Public Class MitumoriDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EstimatePriceDataTable
        Inherits Global.System.Data.TypedTableBase(Of EstimatePriceRow)
        
        Private columnWS_Code As Global.System.Data.DataColumn
        
        Private columnWS_Name As Global.System.Data.DataColumn
        
        Private columnHOT_Code As Global.System.Data.DataColumn
        
        Private columnJAN_Code As Global.System.Data.DataColumn
        
        Private columnNHI_Code As Global.System.Data.DataColumn
        
        Private columnGEFlag As Global.System.Data.DataColumn
        
        Private columnSales_Name As Global.System.Data.DataColumn
        
        Private columnComp_Name As Global.System.Data.DataColumn
        
        Private columnStandard As Global.System.Data.DataColumn
        
        Private columnPackage As Global.System.Data.DataColumn
        
        Private columnPac_TotalNo As Global.System.Data.DataColumn
        
        Private columnNHI As Global.System.Data.DataColumn
        
        Private columnTT_NHI As Global.System.Data.DataColumn
        
        Private columnDistribution_Company As Global.System.Data.DataColumn
        
        Private columnManufacture_Company As Global.System.Data.DataColumn
        
        Private columnEstimatePrice As Global.System.Data.DataColumn
        
        Private columnProfitRatio As Global.System.Data.DataColumn
        
        Private columnRank As Global.System.Data.DataColumn
        
        Private columnUnitProfit As Global.System.Data.DataColumn
        
        Private columnCalcedDate As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EstimatePriceRowChanging As EstimatePriceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EstimatePriceRowChanged As EstimatePriceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EstimatePriceRowDeleting As EstimatePriceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EstimatePriceRowDeleted As EstimatePriceRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EstimatePriceDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnWS_Code = MyBase.Columns("WS_Code")
            Me.columnWS_Name = MyBase.Columns("WS_Name")
            Me.columnHOT_Code = MyBase.Columns("HOT_Code")
            Me.columnJAN_Code = MyBase.Columns("JAN_Code")
            Me.columnNHI_Code = MyBase.Columns("NHI_Code")
            Me.columnGEFlag = MyBase.Columns("GEFlag")
            Me.columnSales_Name = MyBase.Columns("Sales_Name")
            Me.columnComp_Name = MyBase.Columns("Comp_Name")
            Me.columnStandard = MyBase.Columns("Standard")
            Me.columnPackage = MyBase.Columns("Package")
            Me.columnPac_TotalNo = MyBase.Columns("Pac_TotalNo")
            Me.columnNHI = MyBase.Columns("NHI")
            Me.columnTT_NHI = MyBase.Columns("TT_NHI")
            Me.columnDistribution_Company = MyBase.Columns("Distribution_Company")
            Me.columnManufacture_Company = MyBase.Columns("Manufacture_Company")
            Me.columnEstimatePrice = MyBase.Columns("EstimatePrice")
            Me.columnProfitRatio = MyBase.Columns("ProfitRatio")
            Me.columnRank = MyBase.Columns("Rank")
            Me.columnUnitProfit = MyBase.Columns("UnitProfit")
            Me.columnCalcedDate = MyBase.Columns("CalcedDate")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnWS_Code = New Global.System.Data.DataColumn("WS_Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWS_Code)
            Me.columnWS_Name = New Global.System.Data.DataColumn("WS_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWS_Name)
            Me.columnHOT_Code = New Global.System.Data.DataColumn("HOT_Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHOT_Code)
            Me.columnJAN_Code = New Global.System.Data.DataColumn("JAN_Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJAN_Code)
            Me.columnNHI_Code = New Global.System.Data.DataColumn("NHI_Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNHI_Code)
            Me.columnGEFlag = New Global.System.Data.DataColumn("GEFlag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGEFlag)
            Me.columnSales_Name = New Global.System.Data.DataColumn("Sales_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSales_Name)
            Me.columnComp_Name = New Global.System.Data.DataColumn("Comp_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComp_Name)
            Me.columnStandard = New Global.System.Data.DataColumn("Standard", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStandard)
            Me.columnPackage = New Global.System.Data.DataColumn("Package", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPackage)
            Me.columnPac_TotalNo = New Global.System.Data.DataColumn("Pac_TotalNo", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPac_TotalNo)
            Me.columnNHI = New Global.System.Data.DataColumn("NHI", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNHI)
            Me.columnTT_NHI = New Global.System.Data.DataColumn("TT_NHI", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTT_NHI)
            Me.columnDistribution_Company = New Global.System.Data.DataColumn("Distribution_Company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistribution_Company)
            Me.columnManufacture_Company = New Global.System.Data.DataColumn("Manufacture_Company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManufacture_Company)
            Me.columnEstimatePrice = New Global.System.Data.DataColumn("EstimatePrice", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstimatePrice)
            Me.columnProfitRatio = New Global.System.Data.DataColumn("ProfitRatio", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProfitRatio)
            Me.columnRank = New Global.System.Data.DataColumn("Rank", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRank)
            Me.columnUnitProfit = New Global.System.Data.DataColumn("UnitProfit", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitProfit)
            Me.columnCalcedDate = New Global.System.Data.DataColumn("CalcedDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalcedDate)
            Me.columnWS_Code.MaxLength = 10
            Me.columnWS_Name.MaxLength = 50
            Me.columnHOT_Code.MaxLength = 15
            Me.columnJAN_Code.MaxLength = 15
            Me.columnNHI_Code.MaxLength = 15
            Me.columnGEFlag.MaxLength = 5
            Me.columnSales_Name.MaxLength = 120
            Me.columnComp_Name.MaxLength = 200
            Me.columnStandard.MaxLength = 100
            Me.columnPackage.MaxLength = 60
            Me.columnDistribution_Company.MaxLength = 100
            Me.columnManufacture_Company.MaxLength = 100
            Me.columnCalcedDate.MaxLength = 15
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewEstimatePriceRow() As EstimatePriceRow
            Return CType(Me.NewRow,EstimatePriceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EstimatePriceRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EstimatePriceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.EstimatePriceRowChangedEvent) Is Nothing) Then
                RaiseEvent EstimatePriceRowChanged(Me, New EstimatePriceRowChangeEvent(CType(e.Row,EstimatePriceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.EstimatePriceRowChangingEvent) Is Nothing) Then
                RaiseEvent EstimatePriceRowChanging(Me, New EstimatePriceRowChangeEvent(CType(e.Row,EstimatePriceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.EstimatePriceRowDeletedEvent) Is Nothing) Then
                RaiseEvent EstimatePriceRowDeleted(Me, New EstimatePriceRowChangeEvent(CType(e.Row,EstimatePriceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.EstimatePriceRowDeletingEvent) Is Nothing) Then
                RaiseEvent EstimatePriceRowDeleting(Me, New EstimatePriceRowChangeEvent(CType(e.Row,EstimatePriceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveEstimatePriceRow(ByVal row As EstimatePriceRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As MitumoriDataSet = New MitumoriDataSet()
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
            attribute2.FixedValue = "EstimatePriceDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class EstimatePrice_RemainDataTable
        Inherits Global.System.Data.TypedTableBase(Of EstimatePrice_RemainRow)
        
        Private columnWS_Code As Global.System.Data.DataColumn
        
        Private columnWS_Name As Global.System.Data.DataColumn
        
        Private columnHOT_Code As Global.System.Data.DataColumn
        
        Private columnJAN_Code As Global.System.Data.DataColumn
        
        Private columnDistribution_Company As Global.System.Data.DataColumn
        
        Private columnSales_Name As Global.System.Data.DataColumn
        
        Private columnStandard As Global.System.Data.DataColumn
        
        Private columnPackage As Global.System.Data.DataColumn
        
        Private columnNHI As Global.System.Data.DataColumn
        
        Private columnPac_TotalNo As Global.System.Data.DataColumn
        
        Private columnTT_NHI As Global.System.Data.DataColumn
        
        Private columnEstimatePrice As Global.System.Data.DataColumn
        
        Private columnProfitRatio As Global.System.Data.DataColumn
        
        Private columnRank As Global.System.Data.DataColumn
        
        Private columnCalcedDate As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "EstimatePrice_Remain"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property WS_CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWS_Code
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property WS_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWS_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HOT_CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHOT_Code
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property JAN_CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJAN_Code
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Distribution_CompanyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistribution_Company
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Sales_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSales_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StandardColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStandard
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PackageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPackage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NHIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNHI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Pac_TotalNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPac_TotalNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TT_NHIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTT_NHI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EstimatePriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstimatePrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ProfitRatioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProfitRatio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RankColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRank
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CalcedDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCalcedDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As EstimatePrice_RemainRow
            Get
                Return CType(Me.Rows(index),EstimatePrice_RemainRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EstimatePrice_RemainRowChanging As EstimatePrice_RemainRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EstimatePrice_RemainRowChanged As EstimatePrice_RemainRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EstimatePrice_RemainRowDeleting As EstimatePrice_RemainRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EstimatePrice_RemainRowDeleted As EstimatePrice_RemainRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddEstimatePrice_RemainRow(ByVal row As EstimatePrice_RemainRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddEstimatePrice_RemainRow(ByVal WS_Code As String, ByVal WS_Name As String, ByVal HOT_Code As String, ByVal JAN_Code As String, ByVal Distribution_Company As String, ByVal Sales_Name As String, ByVal Standard As String, ByVal Package As String, ByVal NHI As Double, ByVal Pac_TotalNo As Double, ByVal TT_NHI As Integer, ByVal EstimatePrice As Integer, ByVal ProfitRatio As Double, ByVal Rank As Short, ByVal CalcedDate As String) As EstimatePrice_RemainRow
            Dim rowEstimatePrice_RemainRow As EstimatePrice_RemainRow = CType(Me.NewRow,EstimatePrice_RemainRow)
            Dim columnValuesArray() As Object = New Object() {WS_Code, WS_Name, HOT_Code, JAN_Code, Distribution_Company, Sales_Name, Standard, Package, NHI, Pac_TotalNo, TT_NHI, EstimatePrice, ProfitRatio, Rank, CalcedDate}
            rowEstimatePrice_RemainRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEstimatePrice_RemainRow)
            Return rowEstimatePrice_RemainRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EstimatePrice_RemainDataTable = CType(MyBase.Clone,EstimatePrice_RemainDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EstimatePrice_RemainDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnWS_Code = MyBase.Columns("WS_Code")
            Me.columnWS_Name = MyBase.Columns("WS_Name")
            Me.columnHOT_Code = MyBase.Columns("HOT_Code")
            Me.columnJAN_Code = MyBase.Columns("JAN_Code")
            Me.columnDistribution_Company = MyBase.Columns("Distribution_Company")
            Me.columnSales_Name = MyBase.Columns("Sales_Name")
            Me.columnStandard = MyBase.Columns("Standard")
            Me.columnPackage = MyBase.Columns("Package")
            Me.columnNHI = MyBase.Columns("NHI")
            Me.columnPac_TotalNo = MyBase.Columns("Pac_TotalNo")
            Me.columnTT_NHI = MyBase.Columns("TT_NHI")
            Me.columnEstimatePrice = MyBase.Columns("EstimatePrice")
            Me.columnProfitRatio = MyBase.Columns("ProfitRatio")
            Me.columnRank = MyBase.Columns("Rank")
            Me.columnCalcedDate = MyBase.Columns("CalcedDate")
        End Sub
        
    End Class
    
End Class
