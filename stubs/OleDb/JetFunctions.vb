Option Strict On

' Part of the OleDb stand-in (stubs/OleDb/OleDb.vb): the Access functions the programs' SQL calls,
' registered as SQLite functions with VB's meaning (CStr, IsNumeric, Format; SQLite's own iif and
' replace already agree with Access), the helpers the translation uses ("&" as JETCAT, values stored
' into Long/Integer columns as JETLONG, into Yes/No columns as JETBOOL), and the collation NOCASE
' that the schema's text columns carry, redefined as Access compares text: case and trailing
' spaces don't matter.

Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Module JetFunctions
        Private registered As Boolean

        Public Sub Register()
            If registered Then Return
            registered = True
            For Each t As Type In {GetType(JetCat), GetType(JetLong), GetType(JetBool), GetType(JetCStr), GetType(JetIsNumeric), GetType(JetFormat), GetType(JetNoCase)}
                SqliteFunction.RegisterFunction(t)
            Next
        End Sub

        Friend Function IsNull(v As Object) As Boolean
            Return v Is Nothing OrElse TypeOf v Is DBNull
        End Function

        ''' <summary>A value as VB's CStr writes it (Double 2 as "2", 1.5 as "1.5").</summary>
        Friend Function VbText(v As Object) As String
            If IsNull(v) Then Return ""
            If TypeOf v Is Byte() Then Return Text.Encoding.UTF8.GetString(DirectCast(v, Byte()))
            If TypeOf v Is Double Then Return CDbl(v).ToString(Globalization.CultureInfo.CurrentCulture)
            Return Convert.ToString(v, Globalization.CultureInfo.CurrentCulture)
        End Function

        Friend Function TryNumber(v As Object, ByRef d As Double) As Boolean
            If IsNull(v) Then Return False
            If TypeOf v Is String Then
                Return Double.TryParse(CStr(v).Trim(), Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, d)
            End If
            Try
                d = Convert.ToDouble(v, Globalization.CultureInfo.InvariantCulture)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Module

    ''' <summary>a &amp; b &amp; ...: text joined, Null taken as "" (Null only when every part is Null).</summary>
    <SqliteFunction(Name:="JETCAT", Arguments:=-1, FuncType:=FunctionType.Scalar)>
    Friend Class JetCat
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Dim sb As New Text.StringBuilder()
            Dim allNull As Boolean = True
            For Each a As Object In args
                If Not IsNull(a) Then allNull = False
                sb.Append(VbText(a))
            Next
            If allNull Then Return DBNull.Value
            Return sb.ToString()
        End Function
    End Class

    ''' <summary>A value stored into a Long or Integer column: rounded half to even, as Access does.</summary>
    <SqliteFunction(Name:="JETLONG", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetLong
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Dim v As Object = args(0)
            If IsNull(v) OrElse TypeOf v Is Long Then Return v
            If TypeOf v Is String AndAlso CStr(v).Trim() = "" Then Return DBNull.Value
            Dim d As Double
            If Not TryNumber(v, d) Then Return v
            Return CLng(Math.Round(d, MidpointRounding.ToEven))
        End Function
    End Class

    ''' <summary>A value stored into a Yes/No column: -1 for any non-zero value, else 0.</summary>
    <SqliteFunction(Name:="JETBOOL", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetBool
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Dim v As Object = args(0)
            If IsNull(v) Then Return 0L
            Dim d As Double
            If Not TryNumber(v, d) Then Return v
            Return If(d <> 0, -1L, 0L)
        End Function
    End Class

    <SqliteFunction(Name:="CStr", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetCStr
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            If IsNull(args(0)) Then Return DBNull.Value
            Return VbText(args(0))
        End Function
    End Class

    ''' <summary>IsNumeric(x): -1 (True) or 0 (False), as VB decides it.</summary>
    <SqliteFunction(Name:="IsNumeric", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetIsNumeric
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Dim v As Object = args(0)
            If IsNull(v) Then Return 0L
            If TypeOf v Is Byte() Then v = VbText(v)
            Return If(Microsoft.VisualBasic.Information.IsNumeric(v), -1L, 0L)
        End Function
    End Class

    ''' <summary>Format(value, pattern) as VB formats it; Null stays Null; the result is text.</summary>
    <SqliteFunction(Name:="Format", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class JetFormat
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Dim v As Object = args(0)
            If IsNull(v) Then Return DBNull.Value
            Dim d As Double
            If TypeOf v Is String AndAlso TryNumber(v, d) Then v = d
            Return Microsoft.VisualBasic.Strings.Format(v, VbText(args(1)))
        End Function
    End Class

    ''' <summary>Text compared as Access compares it: case and trailing spaces don't matter.</summary>
    <SqliteFunction(Name:="NOCASE", FuncType:=FunctionType.Collation)>
    Friend Class JetNoCase
        Inherits SqliteFunction
        Public Overrides Function Compare(param1 As String, param2 As String) As Integer
            Return String.Compare(If(param1, "").TrimEnd(" "c), If(param2, "").TrimEnd(" "c), StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

End Namespace
