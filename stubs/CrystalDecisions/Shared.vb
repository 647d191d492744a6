' Stand-in for Crystal Reports (a renderer, not rebuilt): the shared types, with only the members
' that the programs call. See Engine.vb for the report file format.
Imports System.Collections.ObjectModel

Namespace CrystalDecisions.Shared

    Public Enum ExportFormatType
        NoFormat
        CrystalReport
        RichText
        WordForWindows
        Excel
        PortableDocFormat
        HTML32
        HTML40
        ExcelRecord
        Text
        CharacterSeparatedValues
        TabSeperatedText
        EditableRTF
        XML
        ExcelWorkbook
    End Enum

    Public Enum ExportDestinationType
        NoDestination
        DiskFile
    End Enum

    Public Enum PaperOrientation
        DefaultPaperOrientation
        Portrait
        Landscape
    End Enum

    Public Enum DiscreteOrRangeKind
        DiscreteValue
        RangeValue
    End Enum

    Public Class DiskFileDestinationOptions
        Public Property DiskFileName As String
    End Class

    Public Class ExportOptions
        Public Property ExportFormatType As ExportFormatType
        Public Property ExportDestinationType As ExportDestinationType
        Public Property ExportDestinationOptions As Object
        Public Property ExportFormatOptions As Object

        Public Shared Function CreateCharacterSeparatedValuesFormatOptions() As CharacterSeparatedValuesFormatOptions
            Return New CharacterSeparatedValuesFormatOptions
        End Function

        Public Shared Function CreatePdfFormatOptions() As PdfFormatOptions
            Return New PdfFormatOptions
        End Function
    End Class

    Public Class CharacterSeparatedValuesFormatOptions
        ''' <summary>
        ''' ExportMode, ReportSectionsOption and GroupSectionsOption are plain integers in this
        ''' stub, whereas Crystal Reports gives them its own enumerations, so callers here can set
        ''' any number.
        ''' </summary>
        Public Property ExportMode As Integer
        Public Property Delimiter As String
        Public Property SeparatorText As String
        Public Property ReportSectionsOption As Integer
        Public Property GroupSectionsOption As Integer
    End Class

    Public Class PdfRtfWordFormatOptions
        Public Property FirstPageNumber As Integer
        Public Property LastPageNumber As Integer
        Public Property PrintOnLoad As Boolean
        Public Property UsePageRange As Boolean
    End Class

    Public Class PdfFormatOptions
        Inherits PdfRtfWordFormatOptions
        Public Property CreateBookmarksFromGroupTree As Boolean
    End Class

    Public Class EditableRTFExportFormatOptions
        Inherits PdfRtfWordFormatOptions
        Public Property InsertPageBreaks As Boolean
    End Class

    Public Class ExcelFormatOptions
        Public Property ConvertDateValuesToString As Boolean
        Public Property ExcelAreaGroupNumber As Integer
        Public Property ExcelAreaType As Integer
        Public Property ExcelConstantColumnWidth As Double
        Public Property ExcelTabHasColumnHeadings As Boolean
        Public Property ExcelUseConstantColumnWidth As Boolean
        Public Property ExportPageBreaksForEachPage As Boolean
        Public Property ExportPageHeadersAndFooters As Integer
        Public Property FirstPageNumber As Integer
        Public Property LastPageNumber As Integer
        Public Property ShowGridLines As Boolean
        Public Property UsePageRange As Boolean
    End Class

    Public Class ExcelDataOnlyFormatOptions
        Public Property ExcelAreaGroupNumber As Integer
        Public Property ExcelAreaType As Integer
        Public Property ExcelConstantColumnWidth As Double
        Public Property ExcelUseConstantColumnWidth As Boolean
        Public Property ExportImages As Boolean
        Public Property ExportObjectFormatting As Boolean
        Public Property ExportPageHeaderAndPageFooter As Boolean
        Public Property MaintainColumnAlignment As Boolean
        Public Property MaintainRelativeObjectPosition As Boolean
        Public Property ShowGroupOutlines As Boolean
        Public Property SimplifyPageHeaders As Boolean
        Public Property UseWorksheetFunctionsForSummaries As Boolean
    End Class

    Public Class HTMLFormatOptions
        Public Property HTMLBaseFolderName As String
        Public Property HTMLFileName As String
        Public Property HTMLEnableSeparatedPages As Boolean
        Public Property HTMLHasPageNavigator As Boolean
        Public Property FirstPageNumber As Integer
        Public Property LastPageNumber As Integer
        Public Property UsePageRange As Boolean
    End Class

    Public Class TextFormatOptions
        Public Property CharactersPerInch As Integer
        Public Property LinesPerPage As Integer
    End Class

    Public Class ReportPageRequestContext
    End Class

    Public Class ConnectionInfo
        Public Property ServerName As String = ""
        Public Property DatabaseName As String = ""
        Public Property UserID As String = ""
        Public Property Password As String = ""
    End Class

    Public Class TableLogOnInfo
        Public Property TableName As String = ""
        Public Property ConnectionInfo As New ConnectionInfo
    End Class

    Public Class ParameterField
        Public Property Name As String
        Public Property PromptText As String
        ''' <summary>"" for a parameter of the main report.</summary>
        Public Property ReportName As String = ""
        Public Property PromptingType As DiscreteOrRangeKind
        Public Property EnableAllowMultipleValue As Boolean
        Public Property CurrentValues As New ParameterValues
    End Class

    Public Class ParameterFields
        Inherits Collection(Of ParameterField)
    End Class

    Public Class ParameterDiscreteValue
        Public Property Value As Object

        Public Overrides Function ToString() As String
            Return CStr(Value)
        End Function
    End Class

    Public Class ParameterRangeValue
        Public Property StartValue As Object
        Public Property EndValue As Object

        Public Overrides Function ToString() As String
            Return CStr(StartValue) & " to " & CStr(EndValue)
        End Function
    End Class

    Public Class ParameterValues
        Inherits Collection(Of Object)
    End Class

End Namespace
