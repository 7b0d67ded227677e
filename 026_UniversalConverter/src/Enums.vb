''' <summary>
''' How the template editor saves a template.
''' </summary>
Public Enum TemplateCommand
    SaveAs
    SaveAsUserTemplate
    SaveDefault
End Enum

''' <summary>
''' The page buttons of the template search results.
''' </summary>
Public Enum NavigationCommand
    FirstPage
    PreviousPage
    NextPage
    LastPage
End Enum

''' <summary>
''' The page buttons of the search results.
''' </summary>
Public Enum NavigationAction
    First
    Previous
    [Next]
    Last
End Enum

''' <summary>
''' How TextUtilities shortens a text.
''' </summary>
Public Enum TruncateMode
    FilePath
End Enum
