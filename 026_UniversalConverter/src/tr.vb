''' <summary>
''' The texts of the online search.
''' </summary>
Public Module tr

    Public Const ThumbnailsXLarge As String = "Extra large thumbnails"
    Public Const ThumbnailsLarge As String = "Large thumbnails"
    Public Const ThumbnailsMedium As String = "Medium thumbnails"
    Public Const ThumbnailsSmall As String = "Small thumbnails"
    Public Const ThumbnailsTile As String = "Tiles"
    Public Const ThumbnailsDetails As String = "Details"
    Public Const NameAscending As String = "Name (A-Z)"
    Public Const NameDescending As String = "Name (Z-A)"
    Public Const ConversionFunctions As String = "Conversion plug-ins"
    Public Const CombinationFunctions As String = "Combination plug-ins"
    Public Const AllFunctions As String = "All plug-ins"
    Public Const One As String = "1"
    Public Const NoSearchInput As String = "Please enter something to search for."
    Public Const SearchTooltip As String = "Search"
    Public Const SearchError As String = "The search failed: "
    Public Const UCOnlineLoginError As String = "Could not connect to Universal Converter Online."
    Public Const [Error] As String = "Error"

End Module
