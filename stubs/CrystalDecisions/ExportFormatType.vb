' Stand-in for the report engine's export formats (CrystalDecisions.Shared): the formats the
' report viewer's Export and Email buttons offer. ReportDocument.ExportToDisk writes them.
Namespace CrystalDecisions.Shared

    Public Enum ExportFormatType
        ''' <summary>A PDF file: the pages as uncompressed text.</summary>
        PortableDocFormat
        ''' <summary>The pages as plain text.</summary>
        Excel
        ''' <summary>The pages as plain text.</summary>
        WordForWindows
    End Enum

End Namespace
