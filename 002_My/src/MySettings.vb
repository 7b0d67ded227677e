' Exposes the project's application settings as one shared, thread-synchronized instance reached
' through the Default property, so callers share a single settings object.
Imports System.Diagnostics
Imports System.Resources
Imports System.ComponentModel
Imports System.Windows.Forms
Imports CPLStrucs.CPLStruView

Namespace My

    <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' Built once on first use of the class; Synchronized wraps it so that settings access is
        ''' locked across threads.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Returns the same shared instance on every call.
        ''' </summary>
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
    End Class
End Namespace
