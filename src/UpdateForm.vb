''' <summary>
''' Declares the UpdateForm class, which has no members of its own here.
''' </summary>
Public Class UpdateForm

End Class
