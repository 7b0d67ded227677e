' Declares ExtraTags as an empty public class, with no fields, methods or behavior.
Imports ComponentFactory.Krypton.Toolkit

Public Class ExtraTags

End Class
