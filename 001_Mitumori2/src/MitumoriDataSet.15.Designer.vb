Partial Public Class MitumoriDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SaveEstimateCalcRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ratio_04() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Ratio_04Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Ratio_04' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Ratio_04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstPrice_05() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.EstPrice_05Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'EstPrice_05' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.EstPrice_05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Rank_05() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Rank_05Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Rank_05' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Rank_05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ratio_05() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Ratio_05Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Ratio_05' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Ratio_05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstPrice_06() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.EstPrice_06Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'EstPrice_06' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.EstPrice_06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Rank_06() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Rank_06Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Rank_06' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Rank_06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ratio_06() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Ratio_06Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Ratio_06' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Ratio_06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstPrice_07() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.EstPrice_07Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'EstPrice_07' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.EstPrice_07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Rank_07() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Rank_07Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Rank_07' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Rank_07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ratio_07() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Ratio_07Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Ratio_07' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Ratio_07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstPrice_08() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.EstPrice_08Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'EstPrice_08' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.EstPrice_08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Rank_08() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Rank_08Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Rank_08' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Rank_08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ratio_08() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Ratio_08Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Ratio_08' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Ratio_08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstPrice_09() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.EstPrice_09Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'EstPrice_09' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.EstPrice_09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Rank_09() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Rank_09Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Rank_09' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Rank_09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ratio_09() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Ratio_09Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Ratio_09' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Ratio_09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstPrice_10() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.EstPrice_10Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'EstPrice_10' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.EstPrice_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Rank_10() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Rank_10Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Rank_10' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Rank_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ratio_10() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.Ratio_10Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'Ratio_10' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.Ratio_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CalcedDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.CalcedDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'CalcedDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.CalcedDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodeBook() As String
            Get
                Try 
                    Return CType(Me(Me.tableSaveEstimateCalc.CodeBookColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SaveEstimateCalc' にある列 'CodeBook' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSaveEstimateCalc.CodeBookColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSaveCodeNull() As Boolean
            Return Me.IsNull(Me.tableSaveEstimateCalc.SaveCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSaveCodeNull()
            Me(Me.tableSaveEstimateCalc.SaveCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHOT_CodeNull() As Boolean
            Return Me.IsNull(Me.tableSaveEstimateCalc.HOT_CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHOT_CodeNull()
            Me(Me.tableSaveEstimateCalc.HOT_CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsJAN_CodeNull() As Boolean
            Return Me.IsNull(Me.tableSaveEstimateCalc.JAN_CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetJAN_CodeNull()
            Me(Me.tableSaveEstimateCalc.JAN_CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNHI_CodeNull() As Boolean
            Return Me.IsNull(Me.tableSaveEstimateCalc.NHI_CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNHI_CodeNull()
            Me(Me.tableSaveEstimateCalc.NHI_CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsGEFlagNull() As Boolean
            Return Me.IsNull(Me.tableSaveEstimateCalc.GEFlagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetGEFlagNull()
            Me(Me.tableSaveEstimateCalc.GEFlagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSales_NameNull() As Boolean
            Return Me.IsNull(Me.tableSaveEstimateCalc.Sales_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSales_NameNull()
            Me(Me.tableSaveEstimateCalc.Sales_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDistribution_CompanyNull() As Boolean
            Return Me.IsNull(Me.tableSaveEstimateCalc.Distribution_CompanyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDistribution_CompanyNull()
            Me(Me.tableSaveEstimateCalc.Distribution_CompanyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsManufacture_CompanyNull() As Boolean
            Return Me.IsNull(Me.tableSaveEstimateCalc.Manufacture_CompanyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetManufacture_CompanyNull()
            Me(Me.tableSaveEstimateCalc.Manufacture_CompanyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsComp_NameNull() As Boolean
            Return Me.IsNull(Me.tableSaveEstimateCalc.Comp_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetComp_NameNull()
            Me(Me.tableSaveEstimateCalc.Comp_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsStandardNull() As Boolean
            Return Me.IsNull(Me.tableSaveEstimateCalc.StandardColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetStandardNull()
            Me(Me.tableSaveEstimateCalc.StandardColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPackageNull() As Boolean
            Return Me.IsNull(Me.tableSaveEstimateCalc.PackageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPackageNull()
            Me(Me.tableSaveEstimateCalc.PackageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPac_TotalNoNull() As Boolean
            Return Me.IsNull(Me.tableSaveEstimateCalc.Pac_TotalNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPac_TotalNoNull()
            Me(Me.tableSaveEstimateCalc.Pac_TotalNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPac_TotalUnitNull() As Boolean
            Return Me.IsNull(Me.tableSaveEstimateCalc.Pac_TotalUnitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPac_TotalUnitNull()
            Me(Me.tableSaveEstimateCalc.Pac_TotalUnitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNHINull() As Boolean
            Return Me.IsNull(Me.tableSaveEstimateCalc.NHIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNHINull()
            Me(Me.tableSaveEstimateCalc.NHIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTTNHINull() As Boolean
            Return Me.IsNull(Me.tableSaveEstimateCalc.TTNHIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTTNHINull()
            Me(Me.tableSaveEstimateCalc.TTNHIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEstPrice_01Null() As Boolean
            Return Me.IsNull(Me.tableSaveEstimateCalc.EstPrice_01Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEstPrice_01Null()
            Me(Me.tableSaveEstimateCalc.EstPrice_01Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRank_01Null() As Boolean
            Return Me.IsNull(Me.tableSaveEstimateCalc.Rank_01Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRank_01Null()
            Me(Me.tableSaveEstimateCalc.Rank_01Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRatio_01Null() As Boolean
            Return Me.IsNull(Me.tableSaveEstimateCalc.Ratio_01Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRatio_01Null()
            Me(Me.tableSaveEstimateCalc.Ratio_01Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEstPrice_02Null() As Boolean
            Return Me.IsNull(Me.tableSaveEstimateCalc.EstPrice_02Column)
        End Function
        
    End Class
    
End Class
