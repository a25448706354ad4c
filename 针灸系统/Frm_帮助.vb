''' <summary>
''' Declares a public class that defines no members or behavior here.
''' </summary>
Public Class Frm_帮助

End Class
