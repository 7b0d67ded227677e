''' <summary>
''' The online search form's texts, from My/tr.resx. The sort entries read as SortStyle names once
''' ", " is taken out.
''' </summary>
Friend NotInheritable Class tr
    Private Shared ReadOnly rm As New Global.System.Resources.ResourceManager("Universal_Converter.tr", GetType(tr).Assembly)

    Friend Shared ReadOnly Property One As String = rm.GetString("One")
    Friend Shared ReadOnly Property ThumbnailsXLarge As String = rm.GetString("ThumbnailsXLarge")
    Friend Shared ReadOnly Property ThumbnailsLarge As String = rm.GetString("ThumbnailsLarge")
    Friend Shared ReadOnly Property ThumbnailsMedium As String = rm.GetString("ThumbnailsMedium")
    Friend Shared ReadOnly Property ThumbnailsSmall As String = rm.GetString("ThumbnailsSmall")
    Friend Shared ReadOnly Property ThumbnailsTile As String = rm.GetString("ThumbnailsTile")
    Friend Shared ReadOnly Property ThumbnailsDetails As String = rm.GetString("ThumbnailsDetails")
    Friend Shared ReadOnly Property NameAscending As String = rm.GetString("NameAscending")
    Friend Shared ReadOnly Property NameDescending As String = rm.GetString("NameDescending")
    Friend Shared ReadOnly Property ConversionFunctions As String = rm.GetString("ConversionFunctions")
    Friend Shared ReadOnly Property CombinationFunctions As String = rm.GetString("CombinationFunctions")
    Friend Shared ReadOnly Property AllFunctions As String = rm.GetString("AllFunctions")
    Friend Shared ReadOnly Property SearchError As String = rm.GetString("SearchError")
    Friend Shared ReadOnly Property NoSearchInput As String = rm.GetString("NoSearchInput")
    Friend Shared ReadOnly Property SearchTooltip As String = rm.GetString("SearchTooltip")
    Friend Shared ReadOnly Property UCOnlineLoginError As String = rm.GetString("UCOnlineLoginError")
    Friend Shared ReadOnly Property [Error] As String = rm.GetString("Error")
End Class
