''' <summary>
''' Declares a public class that currently has no fields, methods or state.
''' </summary>
Public Class CurrencyInformation

End Class
