''' <summary>
''' The texts of the online search. The sort entries read as SortStyle names once ", " is taken out
''' (frmSearchUCOnline parses them).
''' </summary>
Public Module SearchTexts

    ''' <summary>
    ''' Taking out ", " turns "Description, Descending" into "DescriptionDescending", so each of
    ''' these six entries and the two name entries read as a sort order.
    ''' </summary>
    Public Const ThumbnailsXLarge As String = "Description, Descending"
    Public Const ThumbnailsLarge As String = "Description, Ascending"
    Public Const ThumbnailsMedium As String = "Date, Descending"
    Public Const ThumbnailsSmall As String = "Date, Ascending"
    Public Const ThumbnailsTile As String = "Type, Descending"
    Public Const ThumbnailsDetails As String = "Type, Ascending"
    Public Const NameAscending As String = "Name, Ascending"
    Public Const NameDescending As String = "Name, Descending"
    ''' <summary>
    ''' These three texts are the plug-in kinds a search can be limited to.
    ''' </summary>
    Public Const ConversionFunctions As String = "Conversion plug-ins"
    Public Const CombinationFunctions As String = "Combination plug-ins"
    Public Const AllFunctions As String = "All plug-ins"
    Public Const One As String = "1"
    Public Const NoSearchInput As String = "Please enter something to search for."
    Public Const SearchTooltip As String = "Search"
    ''' <summary>
    ''' The text ends in ": " so the failure's own message can be appended directly.
    ''' </summary>
    Public Const SearchError As String = "The search failed: "
    Public Const UCOnlineLoginError As String = "Could not connect to Universal Converter Online."
    ''' <summary>
    ''' The name is bracketed because Error is a Visual Basic keyword.
    ''' </summary>
    Public Const [Error] As String = "Error"

End Module
