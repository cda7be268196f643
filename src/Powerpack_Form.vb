''' <summary>
''' Powerpack_Form and PowerType_Class are both empty classes with no members.
''' </summary>
Public Class Powerpack_Form

End Class
Public Class PowerType_Class
End Class
