Partial Public Class MitumoriDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class SaveCrossCalcDataTable
        Inherits Global.System.Data.TypedTableBase(Of SaveCrossCalcRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EstPrice_02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstPrice_02
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Rank_02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRank_02
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ratio_02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRatio_02
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property WsName_02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWsName_02
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EstPrice_03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstPrice_03
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Rank_03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRank_03
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ratio_03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRatio_03
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property WsName_03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWsName_03
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EstPrice_04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstPrice_04
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Rank_04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRank_04
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ratio_04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRatio_04
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property WsName_04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWsName_04
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EstPrice_05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstPrice_05
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Rank_05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRank_05
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ratio_05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRatio_05
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property WsName_05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWsName_05
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CodeBookColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodeBook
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As SaveCrossCalcRow
            Get
                Return CType(Me.Rows(index),SaveCrossCalcRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SaveCrossCalcRowChanging As SaveCrossCalcRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SaveCrossCalcRowChanged As SaveCrossCalcRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SaveCrossCalcRowDeleting As SaveCrossCalcRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SaveCrossCalcRowDeleted As SaveCrossCalcRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddSaveCrossCalcRow(ByVal row As SaveCrossCalcRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddSaveCrossCalcRow( _
                    ByVal HOT_Code As String,  _
                    ByVal JAN_Code As String,  _
                    ByVal NHI_Code As String,  _
                    ByVal GEFlag As String,  _
                    ByVal Sales_Name As String,  _
                    ByVal Distribution_Company As String,  _
                    ByVal Manufacture_Company As String,  _
                    ByVal Comp_Name As String,  _
                    ByVal Standard As String,  _
                    ByVal Package As String,  _
                    ByVal Pac_TotalNo As Double,  _
                    ByVal EstPrice_01 As Integer,  _
                    ByVal Rank_01 As Short,  _
                    ByVal Ratio_01 As Double,  _
                    ByVal WsName_01 As String,  _
                    ByVal EstPrice_02 As Integer,  _
                    ByVal Rank_02 As Short,  _
                    ByVal Ratio_02 As Double,  _
                    ByVal WsName_02 As String,  _
                    ByVal EstPrice_03 As Integer,  _
                    ByVal Rank_03 As Short,  _
                    ByVal Ratio_03 As Double,  _
                    ByVal WsName_03 As String,  _
                    ByVal EstPrice_04 As Integer,  _
                    ByVal Rank_04 As Short,  _
                    ByVal Ratio_04 As Double,  _
                    ByVal WsName_04 As String,  _
                    ByVal EstPrice_05 As Integer,  _
                    ByVal Rank_05 As Short,  _
                    ByVal Ratio_05 As Double,  _
                    ByVal WsName_05 As String,  _
                    ByVal CodeBook As String) As SaveCrossCalcRow
            Dim rowSaveCrossCalcRow As SaveCrossCalcRow = CType(Me.NewRow,SaveCrossCalcRow)
            Dim columnValuesArray() As Object = New Object() {HOT_Code, JAN_Code, NHI_Code, GEFlag, Sales_Name, Distribution_Company, Manufacture_Company, Comp_Name, Standard, Package, Pac_TotalNo, EstPrice_01, Rank_01, Ratio_01, WsName_01, EstPrice_02, Rank_02, Ratio_02, WsName_02, EstPrice_03, Rank_03, Ratio_03, WsName_03, EstPrice_04, Rank_04, Ratio_04, WsName_04, EstPrice_05, Rank_05, Ratio_05, WsName_05, CodeBook}
            rowSaveCrossCalcRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSaveCrossCalcRow)
            Return rowSaveCrossCalcRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SaveCrossCalcDataTable = CType(MyBase.Clone,SaveCrossCalcDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SaveCrossCalcDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnHOT_Code = MyBase.Columns("HOT_Code")
            Me.columnJAN_Code = MyBase.Columns("JAN_Code")
            Me.columnNHI_Code = MyBase.Columns("NHI_Code")
            Me.columnGEFlag = MyBase.Columns("GEFlag")
            Me.columnSales_Name = MyBase.Columns("Sales_Name")
            Me.columnDistribution_Company = MyBase.Columns("Distribution_Company")
            Me.columnManufacture_Company = MyBase.Columns("Manufacture_Company")
            Me.columnComp_Name = MyBase.Columns("Comp_Name")
            Me.columnStandard = MyBase.Columns("Standard")
            Me.columnPackage = MyBase.Columns("Package")
            Me.columnPac_TotalNo = MyBase.Columns("Pac_TotalNo")
            Me.columnEstPrice_01 = MyBase.Columns("EstPrice_01")
            Me.columnRank_01 = MyBase.Columns("Rank_01")
            Me.columnRatio_01 = MyBase.Columns("Ratio_01")
            Me.columnWsName_01 = MyBase.Columns("WsName_01")
            Me.columnEstPrice_02 = MyBase.Columns("EstPrice_02")
            Me.columnRank_02 = MyBase.Columns("Rank_02")
            Me.columnRatio_02 = MyBase.Columns("Ratio_02")
            Me.columnWsName_02 = MyBase.Columns("WsName_02")
            Me.columnEstPrice_03 = MyBase.Columns("EstPrice_03")
            Me.columnRank_03 = MyBase.Columns("Rank_03")
            Me.columnRatio_03 = MyBase.Columns("Ratio_03")
            Me.columnWsName_03 = MyBase.Columns("WsName_03")
            Me.columnEstPrice_04 = MyBase.Columns("EstPrice_04")
            Me.columnRank_04 = MyBase.Columns("Rank_04")
            Me.columnRatio_04 = MyBase.Columns("Ratio_04")
            Me.columnWsName_04 = MyBase.Columns("WsName_04")
            Me.columnEstPrice_05 = MyBase.Columns("EstPrice_05")
            Me.columnRank_05 = MyBase.Columns("Rank_05")
            Me.columnRatio_05 = MyBase.Columns("Ratio_05")
            Me.columnWsName_05 = MyBase.Columns("WsName_05")
            Me.columnCodeBook = MyBase.Columns("CodeBook")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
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
            Me.columnDistribution_Company = New Global.System.Data.DataColumn("Distribution_Company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistribution_Company)
            Me.columnManufacture_Company = New Global.System.Data.DataColumn("Manufacture_Company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManufacture_Company)
            Me.columnComp_Name = New Global.System.Data.DataColumn("Comp_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComp_Name)
            Me.columnStandard = New Global.System.Data.DataColumn("Standard", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStandard)
            Me.columnPackage = New Global.System.Data.DataColumn("Package", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPackage)
            Me.columnPac_TotalNo = New Global.System.Data.DataColumn("Pac_TotalNo", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPac_TotalNo)
            Me.columnEstPrice_01 = New Global.System.Data.DataColumn("EstPrice_01", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstPrice_01)
            Me.columnRank_01 = New Global.System.Data.DataColumn("Rank_01", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRank_01)
            Me.columnRatio_01 = New Global.System.Data.DataColumn("Ratio_01", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRatio_01)
            Me.columnWsName_01 = New Global.System.Data.DataColumn("WsName_01", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWsName_01)
            Me.columnEstPrice_02 = New Global.System.Data.DataColumn("EstPrice_02", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstPrice_02)
            Me.columnRank_02 = New Global.System.Data.DataColumn("Rank_02", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRank_02)
            Me.columnRatio_02 = New Global.System.Data.DataColumn("Ratio_02", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRatio_02)
            Me.columnWsName_02 = New Global.System.Data.DataColumn("WsName_02", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWsName_02)
            Me.columnEstPrice_03 = New Global.System.Data.DataColumn("EstPrice_03", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstPrice_03)
            Me.columnRank_03 = New Global.System.Data.DataColumn("Rank_03", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRank_03)
            Me.columnRatio_03 = New Global.System.Data.DataColumn("Ratio_03", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRatio_03)
            Me.columnWsName_03 = New Global.System.Data.DataColumn("WsName_03", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWsName_03)
            Me.columnEstPrice_04 = New Global.System.Data.DataColumn("EstPrice_04", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstPrice_04)
            Me.columnRank_04 = New Global.System.Data.DataColumn("Rank_04", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRank_04)
            Me.columnRatio_04 = New Global.System.Data.DataColumn("Ratio_04", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRatio_04)
            Me.columnWsName_04 = New Global.System.Data.DataColumn("WsName_04", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWsName_04)
            Me.columnEstPrice_05 = New Global.System.Data.DataColumn("EstPrice_05", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstPrice_05)
            Me.columnRank_05 = New Global.System.Data.DataColumn("Rank_05", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRank_05)
            Me.columnRatio_05 = New Global.System.Data.DataColumn("Ratio_05", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRatio_05)
            Me.columnWsName_05 = New Global.System.Data.DataColumn("WsName_05", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWsName_05)
            Me.columnCodeBook = New Global.System.Data.DataColumn("CodeBook", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodeBook)
            Me.columnHOT_Code.MaxLength = 15
            Me.columnJAN_Code.MaxLength = 15
            Me.columnNHI_Code.MaxLength = 20
            Me.columnGEFlag.MaxLength = 5
            Me.columnSales_Name.MaxLength = 120
            Me.columnDistribution_Company.MaxLength = 100
            Me.columnManufacture_Company.MaxLength = 255
            Me.columnComp_Name.MaxLength = 200
            Me.columnStandard.MaxLength = 100
            Me.columnPackage.MaxLength = 100
            Me.columnWsName_01.MaxLength = 20
            Me.columnWsName_02.MaxLength = 20
            Me.columnWsName_03.MaxLength = 20
            Me.columnWsName_04.MaxLength = 20
            Me.columnWsName_05.MaxLength = 20
            Me.columnCodeBook.MaxLength = 200
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewSaveCrossCalcRow() As SaveCrossCalcRow
            Return CType(Me.NewRow,SaveCrossCalcRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SaveCrossCalcRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SaveCrossCalcRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SaveCrossCalcRowChangedEvent) Is Nothing) Then
                RaiseEvent SaveCrossCalcRowChanged(Me, New SaveCrossCalcRowChangeEvent(CType(e.Row,SaveCrossCalcRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SaveCrossCalcRowChangingEvent) Is Nothing) Then
                RaiseEvent SaveCrossCalcRowChanging(Me, New SaveCrossCalcRowChangeEvent(CType(e.Row,SaveCrossCalcRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SaveCrossCalcRowDeletedEvent) Is Nothing) Then
                RaiseEvent SaveCrossCalcRowDeleted(Me, New SaveCrossCalcRowChangeEvent(CType(e.Row,SaveCrossCalcRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SaveCrossCalcRowDeletingEvent) Is Nothing) Then
                RaiseEvent SaveCrossCalcRowDeleting(Me, New SaveCrossCalcRowChangeEvent(CType(e.Row,SaveCrossCalcRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveSaveCrossCalcRow(ByVal row As SaveCrossCalcRow)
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
            attribute2.FixedValue = "SaveCrossCalcDataTable"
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
    Partial Public Class SavedDataDataTable
        Inherits Global.System.Data.TypedTableBase(Of SavedDataRow)
        
        Private columnSaveCode As Global.System.Data.DataColumn
        
        Private columnDataDate As Global.System.Data.DataColumn
        
        Private columnExplanation As Global.System.Data.DataColumn
        
        Private columnOnStageFlag As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SavedData"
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
        Public ReadOnly Property SaveCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSaveCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DataDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataDate
            End Get
        End Property
        
    End Class
    
End Class
