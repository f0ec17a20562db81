' Stand-in for the Microsoft.Office.Interop.Excel enumerations off Windows, where Excel can't be
' had: only the values the program uses, numbered as Excel numbers them.
Namespace Global.Microsoft.Office.Interop.Excel

    Public Enum XlFileFormat
        xlOpenXMLWorkbook = 51
    End Enum

    Public Enum XlLineStyle
        xlContinuous = 1
    End Enum

    Public Enum XlVAlign
        xlVAlignCenter = -4108
    End Enum

    Public Enum XlSaveAsAccessMode
        xlNoChange = 1
    End Enum
End Namespace
