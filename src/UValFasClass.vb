''' <summary>
''' Groups the roof, floor, wall and window parts of one face, each a UValPartsClass built with a
''' back-reference to this object, the face and a label derived from Autheration. Zero and ClearData
''' reset Face and InnerWall and then pass the call to every part. GetSavestring and CopyOf also
''' work through the parts in the order roof, floor, wall, window. SetData routes each loaded entry
''' to the one part its key names, and the default property looks up a part by name.
''' </summary>
Public Class UValFasClass
    Public Mother As UVAL_Class

    Public Version As String = "1.1"
    ''' <summary>
    ''' Starts equal to Version and is overwritten by the version SetData reads.
    ''' </summary>
    Public LoadVersion As String = "1.1"
    Public Face As Integer
    Public Autheration As String
    Public InnerWall As Boolean

    Public Roof As UValPartsClass
    Public Floor As UValPartsClass
    Public Wall As UValPartsClass
    Public Window As UValPartsClass


    Sub New(Mother_in As UVAL_Class, Face_in As Integer, Autheration_in As String)
        Mother = Mother_in

        Face = Face_in
        Autheration = Autheration_in
        ' Each part gets a display name and a label such as Autheration + " Roof".
        Roof = New UValPartsClass(Me, "Tak", Face, eUval_PartsType.Roof, Autheration + " Roof")
        Floor = New UValPartsClass(Me, "Golv", Face, eUval_PartsType.Floor, Autheration + " Floor")
        Wall = New UValPartsClass(Me, "Fasader", Face, eUval_PartsType.Wall, Autheration + " Wall")
        Window = New UValPartsClass(Me, "Fönster", Face, eUval_PartsType.Window, Autheration + " Window")
        ' The starting U-values depend on the face location. Any Face value not listed keeps the
        ' values the parts were built with.
        Select Case Face
            Case eUval_LocationType.UnHeated
                Roof.CALC_UVAL.U_Value = 4.13
                Floor.CALC_UVAL.U_Value = 0.13
                Window.CALC_UVAL.U_Value = 6
                Wall.CALC_UVAL.U_Value = 3.2
            Case eUval_LocationType.Ventilation
                Roof.CALC_UVAL.U_Value = 2.62
                Floor.CALC_UVAL.U_Value = 0.13
                Window.CALC_UVAL.U_Value = 1.2
                Wall.CALC_UVAL.U_Value = 0.21
            Case eUval_LocationType.InnerWall
                Roof.CALC_UVAL.U_Value = 0.16
                Floor.CALC_UVAL.U_Value = 0.13
                Window.CALC_UVAL.U_Value = 1.2
                Wall.CALC_UVAL.U_Value = 0.21

        End Select

    End Sub

    ''' <summary>
    ''' Mother and Autheration are left untouched. ClearData does the same resets but calls
    ''' ClearData on the parts instead.
    ''' </summary>
    Sub Zero()
        Face = eUval_LocationType.Unset
        InnerWall = False
        Roof.Zero()
        Floor.Zero()
        Wall.Zero()
        Window.Zero()
    End Sub

    Sub ClearData()
        Face = eUval_LocationType.Unset
        InnerWall = False
        Roof.ClearData()
        Floor.ClearData()
        Wall.ClearData()
        Window.ClearData()
    End Sub

    ''' <summary>
    ''' Only Version and the four parts are written, so Face, InnerWall and Autheration are not
    ''' saved. Each part's lines carry a prefix such as "MotherName..Roof", which SetData strips
    ''' again. On failure the message shows and the text built so far is returned.
    ''' </summary>
    Function GetSavestring(MotherName As String) As String
        GetSavestring = "Error!"
        Try
            GetSavestring = "<" & MotherName & "..Version>" & Version & "</>" & EndOfLineSign
            GetSavestring &= Roof.GetSavestring(MotherName & "..Roof")
            GetSavestring &= Floor.GetSavestring(MotherName & "..Floor")
            GetSavestring &= Wall.GetSavestring(MotherName & "..Wall")
            GetSavestring &= Window.GetSavestring(MotherName & "..Window")


        Catch FEL As Exception
            MsgBox("Error in UValFasClass in GetSavestring!" & Chr(13) & FEL.ToString)
        End Try

    End Function

    ''' <summary>
    ''' "Version" goes to LoadVersion, and a part name sends the text on with that prefix removed,
    ''' for example "Wall|Type¤1" reaches Wall as "Type¤1". The text must contain "¤".
    ''' </summary>
    Sub SetData(Text As String)
        Dim Parts() As String = Text.Split({"¤"c})
        Dim FromText As String = Parts(0)
        Dim f As String = Parts(1)
        Dim Parts2() As String = FromText.Split({"|"c})
        Dim FromText1 As String = Parts2(0)
        Select Case FromText1
            Case "Version" : LoadVersion = f

            Case "Roof"
                ' Replace removes every occurrence of "Roof|" in the text, not only the first. The
                ' same holds for the other parts.
                Dim t As String = Replace(Text, "Roof|", "")
                Roof.SetData(t)

            Case "Floor"
                Dim t As String = Replace(Text, "Floor|", "")
                Floor.SetData(t)

            Case "Wall"
                Dim t As String = Replace(Text, "Wall|", "")
                Wall.SetData(t)

            Case "Window"
                Dim t As String = Replace(Text, "Window|", "")
                Window.SetData(t)

            ' An unknown key in a file is skipped after the message, and loading goes on.
            Case Else
                MsgBox("Hittar inte " & FromText1 & " i class UValFasClass!")
                Exit Sub
        End Select

    End Sub

    ''' <summary>
    ''' Copies into the parts this object already owns through their own CopyOf, so Roof, Floor,
    ''' Wall and Window stay the same instances. Autheration is not copied.
    ''' </summary>
    Sub CopyOf(Source As UValFasClass)
        Dim m As Integer = Source.Wall.UVALTYPE
        Mother = Source.Mother

        Face = Source.Face
        InnerWall = Source.InnerWall
        Roof.CopyOf(Source.Roof)
        Floor.CopyOf(Source.Floor)
        Wall.CopyOf(Source.Wall)
        Window.CopyOf(Source.Window)

    End Sub

    ''' <summary>
    ''' Returns the part named "Roof", "Wall", "Floor" or "Window", or Nothing for any other text.
    ''' Assigning through the property has no effect.
    ''' </summary>
    Default Public Property Type(TypeText As String) As UValPartsClass
        Get
            Select Case TypeText
                Case "Roof" : Return Roof
                Case "Wall" : Return Wall
                Case "Floor" : Return Floor
                Case "Window" : Return Window
            End Select
            Return Nothing

        End Get
        Set(ByVal value As UValPartsClass)

        End Set
    End Property

End Class
