''' <summary>
''' Declares a public class that defines no members, fields or behavior here.
''' </summary>
Public Class Fm08_ImportTSV


End Class
