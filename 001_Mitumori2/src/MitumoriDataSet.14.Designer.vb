Partial Public Class MitumoriDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SaveCrossCalcRow
        Inherits Global.System.Data.DataRow
        
        Private tableSaveCrossCalc As SaveCrossCalcDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRatio_05Null() As Boolean
            Return Me.IsNull(Me.tableSaveCrossCalc.Ratio_05Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRatio_05Null()
            Me(Me.tableSaveCrossCalc.Ratio_05Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsWsName_05Null() As Boolean
            Return Me.IsNull(Me.tableSaveCrossCalc.WsName_05Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetWsName_05Null()
            Me(Me.tableSaveCrossCalc.WsName_05Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCodeBookNull() As Boolean
            Return Me.IsNull(Me.tableSaveCrossCalc.CodeBookColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCodeBookNull()
            Me(Me.tableSaveCrossCalc.CodeBookColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class SavedDataRow
        Inherits Global.System.Data.DataRow
        
        Private tableSavedData As SavedDataDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSavedData = CType(Me.Table,SavedDataDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SaveCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableSavedData.SaveCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SavedData' にある列 'SaveCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSavedData.SaveCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableSavedData.DataDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SavedData' にある列 'DataDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSavedData.DataDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Explanation() As String
            Get
                Try 
                    Return CType(Me(Me.tableSavedData.ExplanationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SavedData' にある列 'Explanation' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSavedData.ExplanationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OnStageFlag() As String
            Get
                Try 
                    Return CType(Me(Me.tableSavedData.OnStageFlagColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SavedData' にある列 'OnStageFlag' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSavedData.OnStageFlagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSaveCodeNull() As Boolean
            Return Me.IsNull(Me.tableSavedData.SaveCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSaveCodeNull()
            Me(Me.tableSavedData.SaveCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataDateNull() As Boolean
            Return Me.IsNull(Me.tableSavedData.DataDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataDateNull()
            Me(Me.tableSavedData.DataDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsExplanationNull() As Boolean
            Return Me.IsNull(Me.tableSavedData.ExplanationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetExplanationNull()
            Me(Me.tableSavedData.ExplanationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOnStageFlagNull() As Boolean
            Return Me.IsNull(Me.tableSavedData.OnStageFlagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOnStageFlagNull()
            Me(Me.tableSavedData.OnStageFlagColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SaveEstimateCalcRow
        Inherits Global.System.Data.DataRow
        
        Private tableSaveEstimateCalc As SaveEstimateCalcDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSaveEstimateCalc = CType(Me.Table,SaveEstimateCalcDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SaveCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.SaveCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'SaveCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.SaveCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HOT_Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.HOT_CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'HOT_Code' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.HOT_CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JAN_Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.JAN_CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'JAN_Code' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.JAN_CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHI_Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.NHI_CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'NHI_Code' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.NHI_CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GEFlag() As String
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.GEFlagColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'GEFlag' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.GEFlagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sales_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Sales_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Sales_Name' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Sales_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Distribution_Company() As String
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Distribution_CompanyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Distribution_Company' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Distribution_CompanyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Manufacture_Company() As String
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Manufacture_CompanyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Manufacture_Company' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Manufacture_CompanyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Comp_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Comp_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Comp_Name' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Comp_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Standard() As String
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.StandardColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Standard' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.StandardColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Package() As String
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.PackageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Package' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.PackageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pac_TotalNo() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Pac_TotalNoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Pac_TotalNo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Pac_TotalNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pac_TotalUnit() As String
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Pac_TotalUnitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Pac_TotalUnit' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Pac_TotalUnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHI() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.NHIColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'NHI' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.NHIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TTNHI() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.TTNHIColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'TTNHI' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.TTNHIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstPrice_01() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.EstPrice_01Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'EstPrice_01' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.EstPrice_01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Rank_01() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Rank_01Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Rank_01' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Rank_01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ratio_01() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Ratio_01Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Ratio_01' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Ratio_01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstPrice_02() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.EstPrice_02Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'EstPrice_02' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.EstPrice_02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Rank_02() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Rank_02Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Rank_02' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Rank_02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ratio_02() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Ratio_02Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Ratio_02' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Ratio_02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstPrice_03() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.EstPrice_03Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'EstPrice_03' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.EstPrice_03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Rank_03() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Rank_03Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Rank_03' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Rank_03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ratio_03() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Ratio_03Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Ratio_03' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Ratio_03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstPrice_04() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.EstPrice_04Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'EstPrice_04' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.EstPrice_04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Rank_04() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Rank_04Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Rank_04' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Rank_04Column) = value
            End Set
        End Property
        
    End Class
    
End Class
