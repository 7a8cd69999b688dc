' Stand-in for the report engine's shared types (CrystalDecisions.Shared), which can't be had
' here: the enums and the margins structure that the Analyzer and the Resizer use, by the names
' they use. Paper sizes take the printing system's paper kind numbers; 0 is the printer's default.
Namespace CrystalDecisions.Shared

    Public Enum ReportObjectKind
        FieldObject
        TextObject
        LineObject
        BoxObject
        SubreportObject
        PictureObject
        ChartObject
        CrossTabObject
        BlobFieldObject
        MapObject
        OlapGridObject
        FieldHeadingObject
    End Enum

    Public Enum PaperSize
        DefaultPaperSize = 0
        PaperA3 = CInt(Drawing.Printing.PaperKind.A3)
        PaperA4 = CInt(Drawing.Printing.PaperKind.A4)
        PaperA4Small = CInt(Drawing.Printing.PaperKind.A4Small)
        PaperA5 = CInt(Drawing.Printing.PaperKind.A5)
        PaperB4 = CInt(Drawing.Printing.PaperKind.B4)
        PaperB5 = CInt(Drawing.Printing.PaperKind.B5)
        Paper10x14 = CInt(Drawing.Printing.PaperKind.Standard10x14)
        Paper11x17 = CInt(Drawing.Printing.PaperKind.Standard11x17)
    End Enum

    Public Enum PaperOrientation
        DefaultPaperOrientation = 0
        Portrait = 1
        Landscape = 2
    End Enum

    Public Enum LineStyle
        NoLine
        SingleLine
        DoubleLine
        DashLine
        DotLine
    End Enum

    ''' <summary>Page margins in twips (567 to the centimetre).</summary>
    Public Structure PageMargins
        Public topMargin As Integer
        Public bottomMargin As Integer
        Public leftMargin As Integer
        Public rightMargin As Integer
    End Structure

End Namespace
