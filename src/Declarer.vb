' Shared application state lives in one module: scan results grouped first by file size and then
' by hash, a key-sorted final map, scan counters, drive and extension filters, theme colours,
' license fields with an XML document, and fixed version and language-name strings.
Imports System.Xml

Public Module Declarer

    Public Class DescComparer
        Inherits Comparer(Of String)

        Public Overrides Function Compare(ByVal x As String, ByVal y As String) As Integer
            ' Swapping x and y reverses the default string order, so Compare("a", "b") returns a
            ' positive value and sorted collections list "b" before "a".
            Return Comparer(Of String).Default.Compare(y, x)
        End Function
    End Class

    Public scannedResult As New Dictionary(Of Long, List(Of String)) ' size/fnames
    Public comparedResult As New Dictionary(Of String, List(Of String)) ' hash/fnames
    ''' <summary>
    ''' Built without DescComparer, so keys are kept in ascending default order.
    ''' </summary>
    Public finalResult As New SortedDictionary(Of String, List(Of String)) ' hash/fnames

    Public selectedDrives As New List(Of String)
    Public loadFromMain As Boolean = False
    Public specifiedExts As String = String.Empty
    Public excludedExts As String = String.Empty

    Public scannedFolders As Integer
    Public scannedFiles As Long
    Public scannedSize As Long
    Public dupSize As Long

    Public theme As New Dictionary(Of String, Color)

    Public verifiedKey As Boolean = False
    Public startPath As String = String.Empty
    Public licCompany As String = String.Empty
    Public licUser As String = String.Empty
    Public licenseType As String = String.Empty
    Public licensedPCs As String = String.Empty
    Public licExpire As String = String.Empty
    Public xd As XmlDocument = New XmlDocument
    Public xeL As XmlElement

    Public Const MAIN_VER As String = "21.0"
    Public Const BUILD_VER As String = "087"
    Public Const EFN As String = "Duplicate File Finder Plus"
    Public Const BS As Integer = 9
    ''' <summary>
    ''' Computed once, when the module is first initialised, so the end year stays fixed while the
    ''' process runs.
    ''' </summary>
    Public copyright As String = "2004-" & Now.Year.ToString
    Public Const DE As String = "Deutsch"
    Public Const EN As String = "English"
    Public Const ES_CO As String = "Español (Colombia)"
    Public Const HU As String = "Magyar"
    Public Const FI As String = "Suomi"
    Public Const FR As String = "Français"
    Public Const IT As String = "Italiano"
    Public Const PL As String = "Polski"
    Public Const SL As String = "Slovenščina"
    Public Const PT_BR As String = "Português (Brasil)"
    Public Const RU As String = "Русский"
    Public Const UK As String = "Українська"
    Public Const KO As String = "한국어"
    Public Const SC As String = "简体中文"
    Public Const TC As String = "繁體中文"
    Public Const TR As String = "Türkçe"

End Module
