Public Enum eUVAL_Type
    None
    Outside
End Enum

''' <summary>
''' Values as UValPartsClass.GetObjectType: 1 Tak, 2 Golv, 3 Fasader, 4 Fönster.
''' </summary>
Public Enum eUval_PartsType
    Roof = 1
    Floor = 2
    Wall = 3
    Window = 4
End Enum

''' <summary>
''' UValFasClass gets the phase number 1 to 3 as its Face, so phase 1 takes the UnHeated preset,
''' phase 2 Ventilation and phase 3 InnerWall.
''' </summary>
Public Enum eUval_LocationType
    Unset
    UnHeated
    Ventilation
    InnerWall
End Enum

''' <summary>
''' Holds the U-values of the three construction phases in Face(1 To 3). Index 0 stays Nothing.
''' </summary>
Public Class UVAL_Class
    Public Mother As Solution_Class
    Public Version As String = "1.1"
    Public LoadVersion As String = "0"
    Public OkDate As Date = "2000-01-01 12:00:00"
    Public FileName As String
    Public Face(3) As UValFasClass

    Public Sub New(ByVal Mother_In As Solution_Class)
        Mother = Mother_In
        ClearData()
    End Sub

    ''' <summary>
    ''' Makes the three phases anew, so each gets the preset U-values of its phase again.
    ''' </summary>
    Public Sub ClearData()
        For i = 1 To 3
            Face(i) = New UValFasClass(Me, i, "Fas " & i)
        Next
        OkDate = "2000-01-01 12:00:00"
    End Sub

    ''' <summary>
    ''' Mother and FileName are not copied, so this object keeps its own owner and file name.
    ''' </summary>
    Public Sub CopyOf(ByVal Source As UVAL_Class)
        LoadVersion = Source.LoadVersion
        OkDate = Source.OkDate
        For i = 1 To 3
            Face(i).CopyOf(Source.Face(i))
        Next
    End Sub

    ''' <summary>
    ''' Phase keys extend MotherName with "..Face(n)".
    ''' </summary>
    Public Function GetSavestring(ByVal MotherName As String) As String
        Dim TT As String
        TT = "<" & MotherName & "..Version>" & Version & "</>" & EndOfLineSign
        TT = TT & "<" & MotherName & "..OkDate>" & OkDate & "</>" & EndOfLineSign
        For i = 1 To 3
            TT = TT & Face(i).GetSavestring(MotherName & "..Face(" & i & ")")
        Next
        Return TT
    End Function

    ''' <summary>
    ''' Text is expected as "Variable|...¤Value". A "Face(n)" key passes the text, with that prefix
    ''' removed, to the phase.
    ''' </summary>
    Public Sub SetData(ByVal Text As String)
        Dim TextRow() As String = Text.Split("¤")
        Dim TextVariable As String = TextRow(0).Split("|")(0)
        Select Case TextVariable
            Case "Version" : LoadVersion = TextRow(1)
            Case "OkDate" : OkDate = CDate(TextRow(1))
            Case "Face(1)", "Face(2)", "Face(3)"
                Face(Val(Mid(TextVariable, 6))).SetData(Replace(Text, TextVariable & "|", ""))
            Case Else
                MsgBox("Hittar inte " & TextVariable & " i class UVAL_Class!")
        End Select
    End Sub
End Class
