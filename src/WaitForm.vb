''' <summary>
''' Declares the WaitForm form class; this part adds no members.
''' </summary>
Public Class WaitForm

End Class
