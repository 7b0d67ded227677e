' Prints, previews and sets up pages for a block of text by wrapping it in a TextPrint or
' TextPrintBackup document and attaching the shared settings and pSettings from Globals. Each of
' the three routines has three overloads, which differ in whether a font size, or a font name and
' size, replaces the document's font. SetupText stores the page settings accepted in its dialog in
' settings, and later PrintText and PreviewText calls apply them, so calling it first changes how
' later output is laid out. PreviewText may also widen the shared margins, which then affects
' later prints too.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Namespace Text
Public Module Printing
    'method for printing documents
    'pre: string to print, document name, bool to show print dialog
    'post: works like any document when you click print
    Public Sub PrintText(ByVal textToPrint As String, ByVal docName As String, ByVal printdialog As Boolean)
        ' The document is configured before any dialog opens, so docName, the printer and the
        ' current shared page settings, including any accepted in SetupText, are already in place
        ' when printing starts.
        Dim print As New TextPrint(textToPrint)
        ' The dialog, the page settings and the document all get the same pSettings object, so a
        ' printer picked in the dialog is the one the document then prints to.
        printdiag.PrinterSettings = pSettings
        settings.PrinterSettings = pSettings
        print.DocumentName = docName
        print.PrinterSettings = pSettings
        print.DefaultPageSettings = settings
        If (printdialog = True) Then
            ' The text check runs only after the user accepts the dialog. Empty text then throws
            ' an ArgumentException, while Cancel leaves without printing or throwing.
            If printdiag.ShowDialog() = DialogResult.OK Then
                If textToPrint <> "" Then 'if there is text in the document, do this
                    print.Print()
                ElseIf textToPrint = "" Then 'if no text in document, do this
                    Dim ex As New ArgumentException("No text provided, so program cannot print.", textToPrint)
                    Throw ex
                End If
            Else
                printdiag.Dispose()
                Exit Sub
            End If

        ElseIf printdialog = False Then 'if print dialog is set to false, then prints without printer dialog
            ' Without the dialog, empty text throws at once. VB string comparison treats Nothing
            ' as equal to the empty string, so Nothing text throws too.
            If textToPrint <> "" Then
                print.Print()
            ElseIf textToPrint = "" Then
                Dim ex As New ArgumentException("No text provided, so program cannot print.", textToPrint)
                Throw ex
            End If

        End If
    End Sub
    'overloaded method, allows user to change the fontsize
    'pre: string to print, document name, bool to show print dialog, fontsize
    'post: works like any document when you click print
    Public Sub PrintText(ByVal textToPrint As String, ByVal docName As String, ByVal printdialog As Boolean, ByVal fontsize As Single)
        ' Follows the same flow as the first overload, but the font is replaced before any dialog
        ' shows, so a bad size throws before the user is asked anything.
        Dim print As New TextPrint(textToPrint)
        printdiag.PrinterSettings = pSettings
        settings.PrinterSettings = pSettings
        print.DocumentName = docName
        print.PrinterSettings = pSettings
        print.DefaultPageSettings = settings
        'change size
        If fontsize <> 0 Then
            ' A size of 0 keeps the document's own font. Any other size builds a Times New Roman
            ' font, and a size the Font constructor rejects, such as -2, is rethrown as an
            ' ArgumentException.
            Try
                Dim f As Font = New Font("Times New Roman", fontsize)
                print.Font = f
            Catch ex As Exception
                Throw New ArgumentException("Fontsize Invalid.", fontsize)
            End Try
        End If
        'prints
        If (printdialog = True) Then
            If printdiag.ShowDialog() = DialogResult.OK Then

                If textToPrint <> "" Then 'if there is text in the document, do this
                    print.Print()
                ElseIf textToPrint = "" Then
                    Dim ex As New ArgumentException("No text provided, so program cannot print.", textToPrint)
                    Throw ex
                End If
            Else
                printdiag.Dispose()
                Exit Sub
            End If

        ElseIf printdialog = False Then 'if print dialog is set to false, then prints without printer dialog
            If textToPrint <> "" Then
                print.Print()
            ElseIf textToPrint = "" Then
                Dim ex As New ArgumentException("No text provided, so program cannot print.", textToPrint)
                Throw ex
            End If

        End If
    End Sub
    'overloaded method, allows user to change the font
    'pre: string to print, document name, bool to show print dialog, fontsize, font name. 
    'post: works like any document when you click print
    Public Sub PrintText(ByVal textToPrint As String, ByVal docName As String, ByVal printdialog As Boolean, ByVal fontsize As Single, ByVal font As String)
        Dim print As New TextPrint(textToPrint)
        printdiag.PrinterSettings = pSettings
        settings.PrinterSettings = pSettings
        print.DocumentName = docName
        print.PrinterSettings = pSettings
        print.DefaultPageSettings = settings
        'change font
        If font <> "" And fontsize <> 0 Then
            ' The font changes only when both a non-empty name and a nonzero size are given;
            ' otherwise the document keeps its own font. Any failure building the Font is rethrown
            ' as an ArgumentException.
            Try
                Dim f As Font = New Font(font, fontsize)
                print.Font = f
            Catch ex As Exception
                Throw New ArgumentException("Fontsize Invalid.", fontsize)
            End Try
        End If
        'prints
        If (printdialog = True) Then
            If printdiag.ShowDialog() = DialogResult.OK Then

                If textToPrint <> "" Then 'if there is text in the document, do this
                    print.Print()
                ElseIf textToPrint = "" Then
                    Dim ex As New ArgumentException("No text provided, so program cannot print.", textToPrint)
                    Throw ex
                End If
            Else
                printdiag.Dispose()
                Exit Sub
            End If

        ElseIf printdialog = False Then 'if print dialog is set to false, then prints without printer dialog
            If textToPrint <> "" Then
                print.Print()
            ElseIf textToPrint = "" Then
                Dim ex As New ArgumentException("No text provided, so program cannot print.", textToPrint)
                Throw ex
            End If

        End If
    End Sub
    ''' <summary>
    ''' Shows the text in a modal print preview laid out with the shared page settings. Nothing is
    ''' printed here unless the user prints from the preview window.
    ''' </summary>
    Public Sub PreviewText(ByVal textToPreview As String)
        Dim preview As TextPrintBackup   'textprint object
        Dim prev As PrintPreviewDialog  'printdialogpreview object
        settings.PrinterSettings = pSettings 'sets the printer used

        ' Margins are in hundredths of an inch. Only when all four are exactly 10 are they widened
        ' to 2.5 inches left and top and 2 inches right and bottom. Any other set, such as one
        ' accepted in SetupText, is kept. The change is made on the shared settings, so it
        ' persists for later prints.
        If settings.Margins.Left = 10 And settings.Margins.Right = 10 And settings.Margins.Top = 10 And settings.Margins.Bottom = 10 Then
            settings.Margins.Left = 250
            settings.Margins.Right = 200
            settings.Margins.Top = 250
            settings.Margins.Bottom = 200
        End If

        preview = New TextPrintBackup(textToPreview)
        prev = New PrintPreviewDialog
        prev.Document = preview
        ' This is assigned after Document, so the preview lays out with the shared settings object
        ' rather than the document's own defaults.
        prev.Document.DefaultPageSettings = settings
        prev.ShowIcon = False
        ' ShowDialog blocks until the preview window closes. The dialog is created on each call
        ' and disposed once it returns.
        prev.ShowDialog()
        prev.Dispose()
    End Sub
    ''' <summary>
    ''' Like the first overload but with a Times New Roman font of the given size. A size of 0 keeps
    ''' the document's font.
    ''' </summary>
    Public Sub PreviewText(ByVal textToPreview As String, ByVal fontsize As Single)
        Dim preview As TextPrintBackup   'textprint object
        Dim prev As PrintPreviewDialog  'printdialogpreview object
        Dim printdilg As PrintDialog
        settings.PrinterSettings = pSettings 'sets the printer used

        If settings.Margins.Left = 10 And settings.Margins.Right = 10 And settings.Margins.Top = 10 And settings.Margins.Bottom = 10 Then
            settings.Margins.Left = 250
            settings.Margins.Right = 200
            settings.Margins.Top = 250
            settings.Margins.Bottom = 200
        End If

        preview = New TextPrintBackup(textToPreview)
        printdilg = New PrintDialog
        prev = New PrintPreviewDialog

        If fontsize <> 0 Then
            Try
                Dim f As Font = New Font("Times New Roman", fontsize)
                preview.Font = f
            Catch ex As Exception
                Throw New ArgumentException("Fontsize Invalid", fontsize, ex)
            End Try
        End If

        prev.Document = preview
        prev.Document.DefaultPageSettings = settings
        prev.ShowIcon = False
        prev.ShowDialog()
        prev.Dispose()
    End Sub


    ''' <summary>
    ''' The size arrives as an Integer and is widened to Single for the Font. Both a non-empty name
    ''' and a nonzero size are needed for the font to change.
    ''' </summary>
    Public Sub PreviewText(ByVal textToPreview As String, ByVal fontsize As Integer, ByVal font As String)
        Dim preview As TextPrintBackup   'textprint object
        Dim prev As PrintPreviewDialog  'printdialogpreview object
        Dim printdilg As PrintDialog
        settings.PrinterSettings = pSettings 'sets the printer used

        If settings.Margins.Left = 10 And settings.Margins.Right = 10 And settings.Margins.Top = 10 And settings.Margins.Bottom = 10 Then
            settings.Margins.Left = 250
            settings.Margins.Right = 200
            settings.Margins.Top = 250
            settings.Margins.Bottom = 200
        End If

        preview = New TextPrintBackup(textToPreview)
        printdilg = New PrintDialog
        prev = New PrintPreviewDialog

        If font <> "" And fontsize <> 0 Then
            Try
                Dim f As Font = New Font(font, fontsize)
                preview.Font = f
            Catch ex As Exception
                Throw New ArgumentException("Font or fontsize is Invalid", ex)
            End Try
        End If

        prev.Document = preview
        prev.Document.DefaultPageSettings = settings
        prev.ShowIcon = False
        prev.ShowDialog()
        prev.Dispose()
    End Sub

    ''' <summary>
    ''' Opens a page setup dialog for a fresh document. On OK it replaces the shared settings with
    ''' the dialog's page settings, so later PrintText and PreviewText calls use that paper,
    ''' orientation and margins.
    ''' </summary>
    Public Sub SetupText(ByVal textToSetup As String)
        Dim Setup As TextPrintBackup
        Dim stp As PageSetupDialog
        settings.PrinterSettings = pSettings

        Setup = New TextPrintBackup(textToSetup)
        stp = New PageSetupDialog

        stp.Document = Setup
        ' Because the document is new on each call, the dialog starts from these margins, 2.5
        ' inches left and top and 2 inches right and bottom, and from portrait, rather than from
        ' settings accepted earlier.
        stp.Document.DefaultPageSettings.Margins.Left = 250
        stp.Document.DefaultPageSettings.Margins.Right = 200
        stp.Document.DefaultPageSettings.Margins.Top = 250
        stp.Document.DefaultPageSettings.Margins.Bottom = 200
        stp.PageSettings.Landscape = False

        If stp.ShowDialog = DialogResult.OK Then
            ' Cancel leaves settings untouched. After OK, settings refers to the dialog's page
            ' settings object, and the next PrintText or PreviewText call reattaches pSettings to
            ' it.
            settings = stp.PageSettings
        End If

    End Sub

    ''' <summary>
    ''' Applies a Times New Roman font of the given size to the document shown in the dialog. A size
    ''' of 0 leaves its font, and an invalid size throws before the dialog opens.
    ''' </summary>
    Public Sub SetupText(ByVal textToSetup As String, ByVal fontsize As Single)
        Dim Setup As TextPrintBackup
        Dim stp As PageSetupDialog
        settings.PrinterSettings = pSettings

        Setup = New TextPrintBackup(textToSetup)
        stp = New PageSetupDialog

        If fontsize <> 0 Then
            Try
                Dim f As Font = New Font("Times New Roman", fontsize)
                Setup.Font = f
            Catch ex As Exception
                Throw New ArgumentException("Fontsize Invalid", fontsize, ex)
            End Try
        End If


        stp.Document = Setup
        stp.Document.DefaultPageSettings.Margins.Left = 250
        stp.Document.DefaultPageSettings.Margins.Right = 200
        stp.Document.DefaultPageSettings.Margins.Top = 250
        stp.Document.DefaultPageSettings.Margins.Bottom = 200
        stp.PageSettings.Landscape = False

        If stp.ShowDialog = DialogResult.OK Then
            settings = stp.PageSettings
        End If

    End Sub

    Public Sub SetupText(ByVal textToSetup As String, ByVal fontsize As Single, ByVal font As String)
        Dim Setup As TextPrintBackup
        Dim stp As PageSetupDialog
        settings.PrinterSettings = pSettings

        Setup = New TextPrintBackup(textToSetup)
        stp = New PageSetupDialog

        ' Only the size is tested, so a nonzero size with an empty font name still reaches the
        ' Font constructor. Any exception it raises is rethrown as an ArgumentException.
        If fontsize <> 0 Then
            Try
                Dim f As Font = New Font(font, fontsize)
                Setup.Font = f
            Catch ex As Exception
                Throw New ArgumentException("Font or fontsize Invalid", ex)
            End Try
        End If


        stp.Document = Setup
        stp.Document.DefaultPageSettings.Margins.Left = 250
        stp.Document.DefaultPageSettings.Margins.Right = 200
        stp.Document.DefaultPageSettings.Margins.Top = 250
        stp.Document.DefaultPageSettings.Margins.Bottom = 200
        stp.PageSettings.Landscape = False

        If stp.ShowDialog = DialogResult.OK Then
            settings = stp.PageSettings
        End If

    End Sub
End Module

End Namespace
