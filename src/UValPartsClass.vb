' Holds one part entry: its name, index, object type, face, U-value type settings and a nested
' CALC_UVAL_Class, to which GetValueString forwards. GetSavestring writes each field as a
' "<prefix..Field>value</>" line and then appends the nested object's own lines. SetData reads one
' field at a time, and any CALC_U_VAL field is handed on to the nested object. CopyOf fills this
' instance from another instance.
Imports EKUB.ModuleMain

Public Class UValPartsClass
    Public Mother As UValFasClass
    Public Name As String
    Public Index As Integer    ' Position in Array
    Public ObjectType As Integer
    Public Autheration As String
    Public Face As Integer
    Public Version As String = "1.1"
    Public LoadVersion As String = "1.1"
    Public UVALTYPE As Integer = 0
    Public UVALTYPE_STDSELECTION As Integer = 0
    Public UVALTYPE_STDGODNESS As Integer = 0
    Public CALC_UVAL As CALC_UVAL_Class

    Public SameAs As Integer = 0

    ''' <summary>
    ''' The nested calculator gets a label built from name and face, plus the face and object type.
    ''' For example, Name "A" and Face 2 give the label "A fas 2".
    ''' </summary>
    Public Sub New(ByVal Mother_in As UValFasClass, ByVal Name_in As String, ByVal Face_in As Integer, ByVal ObjectType_in As Integer, ByVal Autheration_in As String)
        Mother = Mother_in
        Face = Face_in
        Name = Name_in
        ObjectType = ObjectType_in
        Autheration = Autheration_in
        CALC_UVAL = New CALC_UVAL_Class(Name & " fas " & Face, Face, ObjectType)
    End Sub

    ''' <summary>
    ''' Resets only Name and SameAs. Index, the type fields and the nested calculator keep their
    ''' values.
    ''' </summary>
    Public Sub Zero()
        Name = ""
        SameAs = 0
    End Sub

    Public Function GetValueString() As String
        Return CALC_UVAL.GetValueString
    End Function

    ''' <summary>
    ''' The nested calculator is filled through its own CopyOf, so this part keeps its existing
    ''' CALC_UVAL object. It is set to Nothing only when Source has none.
    ''' </summary>
    Public Sub CopyOf(ByVal Source As UValPartsClass)
        Mother = Source.Mother
        Name = Source.Name
        Index = Source.Index
        ObjectType = Source.ObjectType

        Version = Source.Version
        LoadVersion = Source.LoadVersion
        UVALTYPE = Source.UVALTYPE
        UVALTYPE_STDSELECTION = Source.UVALTYPE_STDSELECTION
        UVALTYPE_STDGODNESS = Source.UVALTYPE_STDGODNESS
        If Source.CALC_UVAL Is Nothing Then
            CALC_UVAL = Nothing
        Else
            ' A placeholder with face -1 is created only when this part has no calculator, so the
            ' copy has a target to fill.
            If CALC_UVAL Is Nothing Then CALC_UVAL = New CALC_UVAL_Class("Tom", -1, ObjectType)
            CALC_UVAL.CopyOf(Source.CALC_UVAL)
        End If

        SameAs = Source.SameAs
    End Sub

    ''' <summary>
    ''' Codes 1 to 4 return fixed labels. Any other code returns an error text with the code
    ''' appended, so callers get a string rather than an exception.
    ''' </summary>
    Public Function GetObjectType() As String
        Select Case ObjectType
            Case 1
                Return "Tak"
            Case 2
                Return "Golv"
            Case 3
                Return "Fasader"
            Case 4
                Return "Fönster"
            Case Else
                Return "Undefined ObjectType in GetObjectType" & CStr(ObjectType)
        End Select
    End Function

    Public Sub ClearData()
        SameAs = 0
    End Sub

    ''' <summary>
    ''' MotherName "P" and Index 3 produce "&lt;P..Index&gt;3&lt;/&gt;" followed by EndOfLineSign.
    ''' If a step throws, a message is shown and the text built so far is returned.
    ''' </summary>
    Public Function GetSavestring(ByVal MotherName As String) As String
        Dim Back As String = ""
        Try
            Back = "<" & MotherName & "..Version" & ">" & Version & "</>" & EndOfLineSign
            Back += "<" & MotherName & "..Name" & ">" & Name & "</>" & EndOfLineSign
            Back += "<" & MotherName & "..Index" & ">" & CStr(Index) & "</>" & EndOfLineSign
            Back += "<" & MotherName & "..ObjectType" & ">" & CStr(ObjectType) & "</>" & EndOfLineSign
            Back += "<" & MotherName & "..Autheration" & ">" & Autheration & "</>" & EndOfLineSign
            Back += "<" & MotherName & "..Face" & ">" & CStr(Face) & "</>" & EndOfLineSign
            Back += "<" & MotherName & "..SameAs" & ">" & CStr(SameAs) & "</>" & EndOfLineSign
            Back += "<" & MotherName & "..UVALTYPE" & ">" & CStr(UVALTYPE) & "</>" & EndOfLineSign                        ' 0=Hand, else std
            Back += "<" & MotherName & "..UVALTYPE_STDSELECTION" & ">" & CStr(UVALTYPE_STDSELECTION) & "</>" & EndOfLineSign        ' 1 to 4 BSAB 90
            Back += "<" & MotherName & "..UVALTYPE_STDGODNESS" & ">" & CStr(UVALTYPE_STDGODNESS) & "</>" & EndOfLineSign        ' 1 to 4 BSAB 90
            ' The nested lines carry the longer prefix, so on reading they arrive with
            ' "CALC_U_VAL" as the first name part.
            Back += CALC_UVAL.GetSavestring(MotherName & "..CALC_U_VAL")
        Catch ex As Exception
            MsgBox("Error in saveing data in UValPartsClass !" & vbCrLf & ex.ToString)
        End Try
        Return Back
    End Function

    ''' <summary>
    ''' Expects "Name|...¤Data". The part before "¤" is split on "|" and its first token selects the
    ''' field. Text without "¤" makes Parts(1) throw, and nothing here catches that. Val turns text
    ''' that does not start with a number into 0.
    ''' </summary>
    Public Sub SetData(ByVal Text As String)
        Dim Parts() As String   ' VarName and StoredData
        Dim VarName As String
        Dim VarData As String

        Dim where As String = "False"
        Dim OnlySet As String = "False"

        Dim WorkString As String = Text

        Parts = WorkString.Split(CChar("¤"))
        WorkString = Parts(0)
        Dim Data As String = Parts(1)

        Dim WorkParts() As String = WorkString.Split(CChar("|"))
        VarName = WorkParts(0)
        VarData = ""

        Select Case VarName
            Case "Version"
                ' The stored version goes to LoadVersion, leaving Version as the version this code
                ' writes.
                LoadVersion = Data
            Case "Name"
                Name = Data
            Case "Index"
                Index = CInt(Val(Data))
            Case "Type"
                Exit Sub
            Case "ObjectType"
                ObjectType = CInt(Val(Data))
            Case "Autheration"
                Autheration = Data
            Case "Face"
                Face = CInt(Val(Data))
            Case "SameAs"
                SameAs = CInt(Val(Data))
            Case "UVALTYPE"
                UVALTYPE = CInt(Val(Data))
            Case "UVALTYPE_STDSELECTION"
                UVALTYPE_STDSELECTION = CInt(Val(Data))
            Case "UVALTYPE_STDGODNESS"
                UVALTYPE_STDGODNESS = CInt(Val(Data))
            Case "CALC_U_VAL"
                ' "CALC_U_VAL|Name¤X" becomes "Name¤X", which still holds the "¤" the nested
                ' SetData splits on. Replace removes every occurrence of the prefix.
                VarData = Replace(Text, "CALC_U_VAL|", "")
                CALC_UVAL.SetData(VarData)
            Case Else
                MsgBox("Hittar inte " & VarName & " i class UValPartsClass!")
        End Select
    End Sub

End Class
