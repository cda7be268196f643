' Keeps a layered section: eleven LayerClass slots, a count of layers in use, the sum of their
' Rvärde values and the inverse of that sum as Uvärde. Calc computes both totals from the layers.
' GetSavestring returns tagged "<prefix..Field>value</>" lines, while Savedata appends a numbered
' block to the shared GS.All text. SetData reads one field at a time and forwards Layer(n) fields
' to that layer. The constructor creates all layers, which SetData and Calc rely on.
Imports EKUB.ModuleMain

Public Class UValUniq_Class
    Public Mother As UValFasClass
    Public Version As String = "1.1"
    Public LoadVersion As String = "0"
    Public Type As String
    Public SameAs As Integer = 0
    Public NrOfLayer As Integer
    Public AreaPart As Single
    Public SummaR As Single
    Public Uvärde As Single
    ''' <summary>
    ''' Upper bound 10 gives eleven slots, indices 0 to 10.
    ''' </summary>
    Public Layer(10) As LayerClass

    ''' <summary>
    ''' Any missing layer is created before it is zeroed, so after Zero every slot holds an object.
    ''' </summary>
    Public Sub Zero()
        Type = ""
        SameAs = 0
        NrOfLayer = 0
        AreaPart = 0
        SummaR = 0
        Uvärde = 0
        For i As Integer = 0 To 10
            If Layer(i) Is Nothing Then Layer(i) = New LayerClass
            Layer(i).Zero()
        Next
    End Sub

    ''' <summary>
    ''' Each of the eleven layers writes its own lines under the prefix "..Layer(i)", whatever
    ''' NrOfLayer is.
    ''' </summary>
    Public Function GetSavestring(ByVal MotherName As String)
        Dim Back As String = ""
        Dim i As Integer
        Try
            Back = "<" & MotherName & "..Version" & ">" & Version & "</>" & EndOfLineSign
            Back += "<" & MotherName & "..Type" & ">" & Type & "</>" & EndOfLineSign
            Back += "<" & MotherName & "..SameAs" & ">" & CStr(SameAs) & "</>" & EndOfLineSign
            Back += "<" & MotherName & "..NrOfLayer" & ">" & CStr(NrOfLayer) & "</>" & EndOfLineSign
            Back += "<" & MotherName & "..AreaPart" & ">" & CStr(AreaPart) & "</>" & EndOfLineSign
            Back += "<" & MotherName & "..SummaR" & ">" & CStr(SummaR) & "</>" & EndOfLineSign
            Back += "<" & MotherName & "..Uvärde" & ">" & CStr(Uvärde) & "</>" & EndOfLineSign
            For i = 0 To 10
                Back &= Layer(i).GetSavestring(MotherName & "..Layer(" & CStr(i) & ")")
            Next
        Catch ex As Exception
            MsgBox("Error in saveing data in UValUniq_Class !" & vbCrLf & ex.ToString)
        End Try
        Return Back
    End Function

    ''' <summary>
    ''' Numeric fields use CInt and CSng, which throw on non-numeric text. The Catch then shows the
    ''' whole input and the field keeps its old value. CStr on save and CSng here both follow the
    ''' current culture, so decimal separators match only under the same culture.
    ''' </summary>
    Public Sub SetData(ByVal Text As String)
        Dim Parts() As String   ' VarName and StoredData
        Dim VarName As String
        Dim VarData As String
        Dim Parts2() As String ' VarName and ArrayPart
        Dim Data As String
        Try


            Parts = Text.Split(CChar("¤"))
            VarName = Parts(0)
            Data = Parts(1)

            Parts2 = VarName.Split(CChar("|"))
            VarName = Parts2(0)

            Select Case VarName
                Case "Version"
                    LoadVersion = Data
                Case "Type"
                    Type = Data
                Case "SameAs"
                    SameAs = CInt(Data)
                Case "NrOfLayer"
                    NrOfLayer = CInt(Data)
                Case "AreaPart"
                    AreaPart = CSng(Data)
                Case "SummaR"
                    SummaR = CSng(Data)
                Case "Uvärde"
                    Uvärde = CSng(Data)
                Case "Layer(0)"
                    ' The "Layer(n)|" prefix is removed, and the remainder, such as "Name¤value",
                    ' goes to that layer's own SetData.
                    VarData = Replace(Text, "Layer(0)|", "")
                    Layer(0).SetData(VarData)
                Case "Layer(1)"
                    VarData = Replace(Text, "Layer(1)|", "")
                    Layer(1).SetData(VarData)
                Case "Layer(2)"
                    VarData = Replace(Text, "Layer(2)|", "")
                    Layer(2).SetData(VarData)
                Case "Layer(3)"
                    VarData = Replace(Text, "Layer(3)|", "")
                    Layer(3).SetData(VarData)
                Case "Layer(4)"
                    VarData = Replace(Text, "Layer(4)|", "")
                    Layer(4).SetData(VarData)
                Case "Layer(5)"
                    VarData = Replace(Text, "Layer(5)|", "")
                    Layer(5).SetData(VarData)
                Case "Layer(6)"
                    VarData = Replace(Text, "Layer(6)|", "")
                    Layer(6).SetData(VarData)
                Case "Layer(7)"
                    VarData = Replace(Text, "Layer(7)|", "")
                    Layer(7).SetData(VarData)
                Case "Layer(8)"
                    VarData = Replace(Text, "Layer(8)|", "")
                    Layer(8).SetData(VarData)
                Case "Layer(9)"
                    VarData = Replace(Text, "Layer(9)|", "")
                    Layer(9).SetData(VarData)
                Case "Layer(10)"
                    VarData = Replace(Text, "Layer(10)|", "")
                    Layer(10).SetData(VarData)
                Case "Layer(11)"
                    VarData = Replace(Text, "Layer(11)|", "")
                    Layer(11).SetData(VarData)
                Case Else
                    ' After the message, the unknown field is skipped and loading goes on with
                    ' the next field.
                    MsgBox("Hittar inte " & VarName & " i class UValUniq_Class!")
                    Exit Sub
            End Select
        Catch ex As Exception
            MsgBox("Error in loading data in UVAL.UValUniq_Class !" & vbCrLf & Text & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' GS.BlockId is raised before the header is built, so each block gets a new number. For
    ''' example, Name "U" with BlockId 4 yields "&lt;Block:U:5&gt;START&lt;/&gt;". Each layer then
    ''' appends its own block named "Layer(i)". On error only a message is shown, and GS.All keeps
    ''' what was already appended.
    ''' </summary>
    Public Sub Savedata(ByVal Name As String)
        Dim ArrayPart As String
        Dim S As String
        Dim i As Integer
        Try
            GS.BlockId += 1
            S = Name & ":" & CStr(GS.BlockId)
            GS.All &= "<Block:" & S & ">START</>" & vbCrLf

            GS.All &= Save_Var_S("Version", Version, -1, -1)
            GS.All &= Save_Var_S("Type", Type, -1, -1)
            GS.All &= Save_Var_I("SameAs", SameAs, -1, -1)
            GS.All &= Save_Var_I("NrOfLayer", NrOfLayer, -1, -1)

            GS.All &= Save_Var_D("AreaPart", AreaPart, -1, -1)
            GS.All &= Save_Var_D("SummaR", SummaR, -1, -1)
            GS.All &= Save_Var_D("Uvärde", Uvärde, -1, -1)
            For i = 0 To 10
                ArrayPart = "Layer(" & CStr(i) & ")"
                Layer(i).Savedata(ArrayPart)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A layer is copied only where Source has one at that index, and an empty slot on this side is
    ''' created first.
    ''' </summary>
    Public Sub CopyOf(ByVal Source As UValUniq_Class)
        SameAs = Source.SameAs
        NrOfLayer = Source.NrOfLayer
        SummaR = Source.SummaR
        Uvärde = Source.Uvärde
        For i = 0 To 10
            If Not Source.Layer(i) Is Nothing Then
                If Layer(i) Is Nothing Then Layer(i) = New LayerClass
                Layer(i).CopyOf(Source.Layer(i))
            End If
        Next
    End Sub

    ''' <summary>
    ''' All eleven layers exist from the start, and NrOfLayer 10 makes Calc use indices 1 to 10.
    ''' </summary>
    Public Sub New(ByVal M As UValFasClass, ByVal T As String)
        Mother = M
        Type = T
        NrOfLayer = 10
        For i As Integer = 0 To 10
            Layer(i) = New LayerClass
        Next
    End Sub

    ''' <summary>
    ''' Layer(0) is never summed, and NrOfLayer must not exceed 10. For example, NrOfLayer 3 with
    ''' Rvärde 0.13, 2.0 and 0.37 in layers 1 to 3 gives SummaR 2.5 and Uvärde 0.4.
    ''' </summary>
    Public Sub Calc()
        SummaR = 0
        For i As Integer = 1 To NrOfLayer
            SummaR += Layer(i).Rvärde
        Next
        ' A sum below 1e-9 in magnitude, including the sum of 0 when NrOfLayer is 0, yields the
        ' marker -99999 instead of a division by almost zero.
        If Math.Abs(SummaR) < 0.000000001 Then
            Uvärde = -99999
        Else
            Uvärde = 1 / SummaR
        End If
    End Sub

End Class
