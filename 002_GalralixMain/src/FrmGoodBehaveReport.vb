''' <summary>
''' Declares the class with no members in this body, so it holds no logic or state here.
''' </summary>
Public Class FrmGoodBehaveReport

End Class
