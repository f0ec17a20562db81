Option Strict Off
Option Explicit On

Partial Public Class MitumoriDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SaveEstimateCalcDataTable
        Inherits Global.System.Data.TypedTableBase(Of SaveEstimateCalcRow)
        
        Private columnSaveCode As Global.System.Data.DataColumn
        
        Private columnHOT_Code As Global.System.Data.DataColumn
        
        Private columnJAN_Code As Global.System.Data.DataColumn
        
        Private columnNHI_Code As Global.System.Data.DataColumn
        
        Private columnGEFlag As Global.System.Data.DataColumn
        
        Private columnSales_Name As Global.System.Data.DataColumn
        
        Private columnDistribution_Company As Global.System.Data.DataColumn
        
        Private columnManufacture_Company As Global.System.Data.DataColumn
        
        Private columnComp_Name As Global.System.Data.DataColumn
        
        Private columnStandard As Global.System.Data.DataColumn
        
        Private columnPackage As Global.System.Data.DataColumn
        
        Private columnPac_TotalNo As Global.System.Data.DataColumn
        
        Private columnPac_TotalUnit As Global.System.Data.DataColumn
        
        Private columnNHI As Global.System.Data.DataColumn
        
        Private columnTTNHI As Global.System.Data.DataColumn
        
        Private columnEstPrice_01 As Global.System.Data.DataColumn
        
        Private columnRank_01 As Global.System.Data.DataColumn
        
        Private columnRatio_01 As Global.System.Data.DataColumn
        
        Private columnEstPrice_02 As Global.System.Data.DataColumn
        
        Private columnRank_02 As Global.System.Data.DataColumn
        
        Private columnRatio_02 As Global.System.Data.DataColumn
        
        Private columnEstPrice_03 As Global.System.Data.DataColumn
        
        Private columnRank_03 As Global.System.Data.DataColumn
        
        Private columnRatio_03 As Global.System.Data.DataColumn
        
        Private columnEstPrice_04 As Global.System.Data.DataColumn
        
        Private columnRank_04 As Global.System.Data.DataColumn
        
        Private columnRatio_04 As Global.System.Data.DataColumn
        
        Private columnEstPrice_05 As Global.System.Data.DataColumn
        
        Private columnRank_05 As Global.System.Data.DataColumn
        
        Private columnRatio_05 As Global.System.Data.DataColumn
        
        Private columnEstPrice_06 As Global.System.Data.DataColumn
        
        Private columnRank_06 As Global.System.Data.DataColumn
        
        Private columnRatio_06 As Global.System.Data.DataColumn
        
        Private columnEstPrice_07 As Global.System.Data.DataColumn
        
        Private columnRank_07 As Global.System.Data.DataColumn
        
        Private columnRatio_07 As Global.System.Data.DataColumn
        
        Private columnEstPrice_08 As Global.System.Data.DataColumn
        
        Private columnRank_08 As Global.System.Data.DataColumn
        
        Private columnRatio_08 As Global.System.Data.DataColumn
        
        Private columnEstPrice_09 As Global.System.Data.DataColumn
        
        Private columnRank_09 As Global.System.Data.DataColumn
        
        Private columnRatio_09 As Global.System.Data.DataColumn
        
        Private columnEstPrice_10 As Global.System.Data.DataColumn
        
        Private columnRank_10 As Global.System.Data.DataColumn
        
        Private columnRatio_10 As Global.System.Data.DataColumn
        
        Private columnCalcedDate As Global.System.Data.DataColumn
        
        Private columnCodeBook As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Rank_09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRank_09
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ratio_09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRatio_09
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EstPrice_10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstPrice_10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Rank_10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRank_10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Ratio_10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRatio_10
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As SaveEstimateCalcRow
            Get
                Return CType(Me.Rows(index),SaveEstimateCalcRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SaveEstimateCalcRowChanging As SaveEstimateCalcRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SaveEstimateCalcRowChanged As SaveEstimateCalcRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SaveEstimateCalcRowDeleting As SaveEstimateCalcRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SaveEstimateCalcRowDeleted As SaveEstimateCalcRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddSaveEstimateCalcRow(ByVal row As SaveEstimateCalcRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddSaveEstimateCalcRow( _
                    ByVal SaveCode As String,  _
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
                    ByVal Pac_TotalUnit As String,  _
                    ByVal NHI As Double,  _
                    ByVal TTNHI As Integer,  _
                    ByVal EstPrice_01 As Integer,  _
                    ByVal Rank_01 As Short,  _
                    ByVal Ratio_01 As Double,  _
                    ByVal EstPrice_02 As Integer,  _
                    ByVal Rank_02 As Short,  _
                    ByVal Ratio_02 As Double,  _
                    ByVal EstPrice_03 As Integer,  _
                    ByVal Rank_03 As Short,  _
                    ByVal Ratio_03 As Double,  _
                    ByVal EstPrice_04 As Integer,  _
                    ByVal Rank_04 As Short,  _
                    ByVal Ratio_04 As Double,  _
                    ByVal EstPrice_05 As Integer,  _
                    ByVal Rank_05 As Short,  _
                    ByVal Ratio_05 As Double,  _
                    ByVal EstPrice_06 As Integer,  _
                    ByVal Rank_06 As Short,  _
                    ByVal Ratio_06 As Double,  _
                    ByVal EstPrice_07 As Integer,  _
                    ByVal Rank_07 As Short,  _
                    ByVal Ratio_07 As Double,  _
                    ByVal EstPrice_08 As Integer,  _
                    ByVal Rank_08 As Short,  _
                    ByVal Ratio_08 As Double,  _
                    ByVal EstPrice_09 As Integer,  _
                    ByVal Rank_09 As Short,  _
                    ByVal Ratio_09 As Double,  _
                    ByVal EstPrice_10 As Integer,  _
                    ByVal Rank_10 As Short,  _
                    ByVal Ratio_10 As Double,  _
                    ByVal CalcedDate As String,  _
                    ByVal CodeBook As String) As SaveEstimateCalcRow
            Dim rowSaveEstimateCalcRow As SaveEstimateCalcRow = CType(Me.NewRow,SaveEstimateCalcRow)
            Dim columnValuesArray() As Object = New Object() {SaveCode, HOT_Code, JAN_Code, NHI_Code, GEFlag, Sales_Name, Distribution_Company, Manufacture_Company, Comp_Name, Standard, Package, Pac_TotalNo, Pac_TotalUnit, NHI, TTNHI, EstPrice_01, Rank_01, Ratio_01, EstPrice_02, Rank_02, Ratio_02, EstPrice_03, Rank_03, Ratio_03, EstPrice_04, Rank_04, Ratio_04, EstPrice_05, Rank_05, Ratio_05, EstPrice_06, Rank_06, Ratio_06, EstPrice_07, Rank_07, Ratio_07, EstPrice_08, Rank_08, Ratio_08, EstPrice_09, Rank_09, Ratio_09, EstPrice_10, Rank_10, Ratio_10, CalcedDate, CodeBook}
            rowSaveEstimateCalcRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSaveEstimateCalcRow)
            Return rowSaveEstimateCalcRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SaveEstimateCalcDataTable = CType(MyBase.Clone,SaveEstimateCalcDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SaveEstimateCalcDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnSaveCode = MyBase.Columns("SaveCode")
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
            Me.columnPac_TotalUnit = MyBase.Columns("Pac_TotalUnit")
            Me.columnNHI = MyBase.Columns("NHI")
            Me.columnTTNHI = MyBase.Columns("TTNHI")
            Me.columnEstPrice_01 = MyBase.Columns("EstPrice_01")
            Me.columnRank_01 = MyBase.Columns("Rank_01")
            Me.columnRatio_01 = MyBase.Columns("Ratio_01")
            Me.columnEstPrice_02 = MyBase.Columns("EstPrice_02")
            Me.columnRank_02 = MyBase.Columns("Rank_02")
            Me.columnRatio_02 = MyBase.Columns("Ratio_02")
            Me.columnEstPrice_03 = MyBase.Columns("EstPrice_03")
            Me.columnRank_03 = MyBase.Columns("Rank_03")
            Me.columnRatio_03 = MyBase.Columns("Ratio_03")
            Me.columnEstPrice_04 = MyBase.Columns("EstPrice_04")
            Me.columnRank_04 = MyBase.Columns("Rank_04")
            Me.columnRatio_04 = MyBase.Columns("Ratio_04")
            Me.columnEstPrice_05 = MyBase.Columns("EstPrice_05")
            Me.columnRank_05 = MyBase.Columns("Rank_05")
            Me.columnRatio_05 = MyBase.Columns("Ratio_05")
            Me.columnEstPrice_06 = MyBase.Columns("EstPrice_06")
            Me.columnRank_06 = MyBase.Columns("Rank_06")
            Me.columnRatio_06 = MyBase.Columns("Ratio_06")
            Me.columnEstPrice_07 = MyBase.Columns("EstPrice_07")
            Me.columnRank_07 = MyBase.Columns("Rank_07")
            Me.columnRatio_07 = MyBase.Columns("Ratio_07")
            Me.columnEstPrice_08 = MyBase.Columns("EstPrice_08")
            Me.columnRank_08 = MyBase.Columns("Rank_08")
            Me.columnRatio_08 = MyBase.Columns("Ratio_08")
            Me.columnEstPrice_09 = MyBase.Columns("EstPrice_09")
            Me.columnRank_09 = MyBase.Columns("Rank_09")
            Me.columnRatio_09 = MyBase.Columns("Ratio_09")
            Me.columnEstPrice_10 = MyBase.Columns("EstPrice_10")
            Me.columnRank_10 = MyBase.Columns("Rank_10")
            Me.columnRatio_10 = MyBase.Columns("Ratio_10")
            Me.columnCalcedDate = MyBase.Columns("CalcedDate")
            Me.columnCodeBook = MyBase.Columns("CodeBook")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnSaveCode = New Global.System.Data.DataColumn("SaveCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaveCode)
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
            Me.columnPac_TotalUnit = New Global.System.Data.DataColumn("Pac_TotalUnit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPac_TotalUnit)
            Me.columnNHI = New Global.System.Data.DataColumn("NHI", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNHI)
            Me.columnTTNHI = New Global.System.Data.DataColumn("TTNHI", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTTNHI)
            Me.columnEstPrice_01 = New Global.System.Data.DataColumn("EstPrice_01", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstPrice_01)
            Me.columnRank_01 = New Global.System.Data.DataColumn("Rank_01", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRank_01)
            Me.columnRatio_01 = New Global.System.Data.DataColumn("Ratio_01", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRatio_01)
            Me.columnEstPrice_02 = New Global.System.Data.DataColumn("EstPrice_02", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstPrice_02)
            Me.columnRank_02 = New Global.System.Data.DataColumn("Rank_02", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRank_02)
            Me.columnRatio_02 = New Global.System.Data.DataColumn("Ratio_02", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRatio_02)
            Me.columnEstPrice_03 = New Global.System.Data.DataColumn("EstPrice_03", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstPrice_03)
            Me.columnRank_03 = New Global.System.Data.DataColumn("Rank_03", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRank_03)
            Me.columnRatio_03 = New Global.System.Data.DataColumn("Ratio_03", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRatio_03)
            Me.columnEstPrice_04 = New Global.System.Data.DataColumn("EstPrice_04", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstPrice_04)
            Me.columnRank_04 = New Global.System.Data.DataColumn("Rank_04", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRank_04)
            Me.columnRatio_04 = New Global.System.Data.DataColumn("Ratio_04", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRatio_04)
            Me.columnEstPrice_05 = New Global.System.Data.DataColumn("EstPrice_05", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstPrice_05)
            Me.columnRank_05 = New Global.System.Data.DataColumn("Rank_05", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRank_05)
            Me.columnRatio_05 = New Global.System.Data.DataColumn("Ratio_05", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRatio_05)
            Me.columnEstPrice_06 = New Global.System.Data.DataColumn("EstPrice_06", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstPrice_06)
            Me.columnRank_06 = New Global.System.Data.DataColumn("Rank_06", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRank_06)
            Me.columnRatio_06 = New Global.System.Data.DataColumn("Ratio_06", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRatio_06)
            Me.columnEstPrice_07 = New Global.System.Data.DataColumn("EstPrice_07", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstPrice_07)
            Me.columnRank_07 = New Global.System.Data.DataColumn("Rank_07", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRank_07)
            Me.columnRatio_07 = New Global.System.Data.DataColumn("Ratio_07", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRatio_07)
            Me.columnEstPrice_08 = New Global.System.Data.DataColumn("EstPrice_08", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstPrice_08)
            Me.columnRank_08 = New Global.System.Data.DataColumn("Rank_08", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRank_08)
            Me.columnRatio_08 = New Global.System.Data.DataColumn("Ratio_08", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRatio_08)
            Me.columnEstPrice_09 = New Global.System.Data.DataColumn("EstPrice_09", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstPrice_09)
            Me.columnRank_09 = New Global.System.Data.DataColumn("Rank_09", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRank_09)
            Me.columnRatio_09 = New Global.System.Data.DataColumn("Ratio_09", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRatio_09)
            Me.columnEstPrice_10 = New Global.System.Data.DataColumn("EstPrice_10", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstPrice_10)
            Me.columnRank_10 = New Global.System.Data.DataColumn("Rank_10", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRank_10)
            Me.columnRatio_10 = New Global.System.Data.DataColumn("Ratio_10", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRatio_10)
            Me.columnCalcedDate = New Global.System.Data.DataColumn("CalcedDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalcedDate)
            Me.columnCodeBook = New Global.System.Data.DataColumn("CodeBook", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodeBook)
            Me.columnSaveCode.MaxLength = 10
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
            Me.columnPac_TotalUnit.MaxLength = 20
            Me.columnCalcedDate.MaxLength = 15
            Me.columnCodeBook.MaxLength = 200
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewSaveEstimateCalcRow() As SaveEstimateCalcRow
            Return CType(Me.NewRow,SaveEstimateCalcRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SaveEstimateCalcRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SaveEstimateCalcRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SaveEstimateCalcRowChangedEvent) Is Nothing) Then
                RaiseEvent SaveEstimateCalcRowChanged(Me, New SaveEstimateCalcRowChangeEvent(CType(e.Row,SaveEstimateCalcRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SaveEstimateCalcRowChangingEvent) Is Nothing) Then
                RaiseEvent SaveEstimateCalcRowChanging(Me, New SaveEstimateCalcRowChangeEvent(CType(e.Row,SaveEstimateCalcRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SaveEstimateCalcRowDeletedEvent) Is Nothing) Then
                RaiseEvent SaveEstimateCalcRowDeleted(Me, New SaveEstimateCalcRowChangeEvent(CType(e.Row,SaveEstimateCalcRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SaveEstimateCalcRowDeletingEvent) Is Nothing) Then
                RaiseEvent SaveEstimateCalcRowDeleting(Me, New SaveEstimateCalcRowChangeEvent(CType(e.Row,SaveEstimateCalcRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveSaveEstimateCalcRow(ByVal row As SaveEstimateCalcRow)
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
            attribute2.FixedValue = "SaveEstimateCalcDataTable"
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
    
End Class
