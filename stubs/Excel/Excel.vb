' Stand-in for the Excel COM type library (the tlbimp namespace "Excel"): Excel automation is not on
' Linux, so only the interfaces that 006 FdExcelExt.TrasformaWorksheetInTabella takes and reads are
' declared, with the members it calls; a caller hands in an object that implements them.
Namespace Excel

    ''' <summary>A worksheet: its cells by address and the range it uses.</summary>
    Public Interface Worksheet
        ReadOnly Property Range(ByVal cell1 As Object, Optional ByVal cell2 As Object = Nothing) As Range
        ReadOnly Property UsedRange() As Range
        ReadOnly Property ProtectContents() As Boolean
    End Interface

    ''' <summary>A range of cells: shown text, value and formulas (a one-based 2D array for several cells).</summary>
    Public Interface Range
        ReadOnly Property Text() As Object
        Property Value() As Object
        Property Formula() As Object
    End Interface

End Namespace
