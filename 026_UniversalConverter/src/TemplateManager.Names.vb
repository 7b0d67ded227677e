''' <summary>
''' The rest of TemplateManager: where the templates are kept, the macros a template holds, which
''' the report fills in, and the messages.
''' </summary>
Partial Module TemplateManager

    'Carpeta de las plantillas: la carpeta de trabajo, donde se copian las de NoOpen
    Friend ReadOnly DEFAILT_TEMPLATE_FOLDER As String = DateSource.GetWorkingDirectoryLocation
    'Plantilla inicial: la que se copia de NoOpen a la carpeta de trabajo
    Friend ReadOnly ARCHIVO_INICIAL As String = IO.Path.Combine(DEFAILT_TEMPLATE_FOLDER, "Conversion Report.rtf")
    'Nombre que elige la plantilla inicial
    Friend Const SISTEMA_AYUDA As String = "template"

    'Textos del resultado que no dan informe (los mensajes de error del host)
    Friend Const CType_Urgent As String = "Invalid entry"
    Friend Const CType_Major As String = "Please try again later."

    'Macros de la conversion
    Friend Const SalutationPlaceHolder As String = "[TITULO]"
    Friend Const DEFAULT_SALUTATION As String = "Informe de conversion"
    Friend Const MacroManagementPlaceHolder As String = "[CONVERSION]"
    Friend Const MacroEquipoPlaceHolder As String = "[DE]"
    Friend Const MacroAreaPlaceHolder As String = "[A]"
    Friend Const MacroFolderPlaceHolder As String = "[VALOR]"
    Friend Const MacroCampoFolderPlaceHolder As String = "[RESULTADO]"
    Friend Const SUFFIXWARemedy As String = "[DECIMALES]"

    'Macros de hora y fecha
    Friend Const HolderCurrenTimeMin1 As String = "[HORA_MINUTOS]"
    Friend Const HolderCurrenTimeMin2 As String = "[HORA_MM]"
    Friend Const HolderCurrentTimeHour1 As String = "[HORA12]"
    Friend Const HolderCurrentTimeHour2 As String = "[HORA24]"
    Friend Const HolderCurrentTimeMin As String = "[MINUTOS]"
    Friend Const HolderCurrentTimeSe As String = "[SEGUNDOS]"
    Friend Const HolderCurrentDate1 As String = "[FECHA]"
    Friend Const HolderCurrentDate2 As String = "[FECHA_LARGA]"
    Friend Const HolderCurrentWeekDay As String = "[DIA]"
    Friend Const HolderCurrentYearMon As String = "[MES]"
    Friend Const HolderCurrentYearName As String = "[NOMBRE_MES]"
    Friend Const HolderCurrentYear As String = "[AÑO]"
    Friend Const HolderCurrentDayOfYear As String = "[DIA_DEL_AÑO]"
    Friend Const HolderCurrentWeekNumber As String = "[SEMANA]"

    'Macros del programa, del equipo y del usuario
    Friend Const MacroMyDocuments As String = "[VERSION]"
    Friend Const MacroDesktopFolder As String = "[VERSION_TEXTO]"
    Friend Const MacroLocalPC As String = "[EQUIPO]"
    Friend Const HolderUser As String = "[USUARIO]"

    'Mensajes
    Friend Const constErrorCaption As String = "Error"
    Friend Const constTemplateNotFound As String = "No se encontro la plantilla seleccionada"
    Friend Const constTemplateNotFoundTitle As String = "Plantillas"
    Friend Const constTemplateErrorReading As String = "Hubo un error al leer la plantilla"
    Friend Const constTemplateReadError As String = "No se pudo abrir la plantilla"
    Friend Const constTemplateReadErrorTitle As String = "Error de lectura"
    Friend Const constTemplateDeleted As String = "La plantilla fue eliminada"
    Friend Const constTemplateSaved As String = "La plantilla fue guardada"
    Friend Const constTemplateSaveError As String = "No se pudo copiar la plantilla"

End Module
