<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FlowBalance_Form
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Ready is a plain public field rather than a property, so writing it raises no event and runs
    ''' no code. It holds the Boolean default False until something assigns it.
    ''' </summary>
    Public Ready As Boolean
    ''' <summary>
    ''' MonthToView is an unchecked Integer that defaults to 0. Nothing here limits its range, so
    ''' code that uses it as an index or selection has to validate it first.
    ''' </summary>
    Public MonthToView As Integer

End Class
