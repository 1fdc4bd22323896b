''' <summary>
''' Declares a public class with no fields, properties or methods.
''' </summary>
Public Class Frm_ExpansionInput

End Class
