''' <summary>
''' Declares a public class that adds no members, state or behavior of its own.
''' </summary>
Public Class frm_BinEdit

End Class
