''' <summary>
''' Calc edit whose Value property is disabled
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class PlainCalcEdit
    Inherits DevExpress.XtraEditors.CalcEdit

#Region "Methods"

    ''' <summary>
    ''' Returns the parsed value unchanged
    ''' </summary>
    ''' <param name="e"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ExtractParsedValue(ByVal e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) As Object

        ' Both branches return e.Value, so the parsed value passes through unchanged whether or
        ' not Handled is set.
        If e.Handled Then
            Return e.Value
        Else

            Return e.Value

        End If

    End Function

#End Region

#Region "Overrides"

    ''' <summary>
    ''' Hides the "text" property from the designer and data binding
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <System.ComponentModel.BindableAttribute(False), _
    System.ComponentModel.BrowsableAttribute(False)>
    Public Overrides Property Text() As String
        Get
            ' Text behaves like the base property. The override exists only to hide it from
            ' designer serialization, binding and the property grid.
            Return MyBase.Text
        End Get
        Set(ByVal value As String)

            MyBase.Text = value

        End Set
    End Property

    ''' <summary>
    ''' Disables value property changes with this custom control for the form
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Property Value() As Decimal
        Get

        End Get
        Set(ByVal value As Decimal)

        End Set
    End Property

#End Region

End Class
