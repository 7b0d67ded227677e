' Stand-in for SMcMaster.TabSchemeProvider: a component that holds nothing; the form's own tab order stays in force.
Namespace SMcMaster
    Public Class TabSchemeProvider
        Inherits System.ComponentModel.Component
    End Class
End Namespace
