''' <summary>
''' Declares the public class frmInfo, whose body defines no members.
''' </summary>
Public Class frmInfo

End Class
