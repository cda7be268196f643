Public Class Complete
    Public Mother As Schedule_Class
    Public My_Name As String
    Public My_Face As Integer
    Public Name As String
    Public UseSpecYear As Boolean

    Public Sub New(ByVal Mother_in As Schedule_Class)
        Mother = Mother_in
    End Sub
    Public Sub SetMyComplets(Optional ByVal NrOfYearIn As Integer = Nothing, Optional ByVal SpecificYearFirstIn As Integer = Nothing)
        Dim NrOfYear As Integer = Mother.NrOfYear
        Dim SpecificYearFirst As Long
        ' An Integer parameter given Nothing holds 0. Passing 0 explicitly is therefore the same
        ' as omitting it, and the value from Mother is used.
        If NrOfYearIn = Nothing Then NrOfYear = Mother.NrOfYear Else NrOfYear = NrOfYearIn
        If SpecificYearFirstIn = Nothing Then SpecificYearFirst = Mother.SpecificYearFirst Else SpecificYearFirst = SpecificYearFirstIn

        If NrOfYear = 1 Then
            UseSpecYear = False 'Om vi bara har ett år använder vi inte riktigt årtal
            For Manad As Integer = 1 To 12
            Next
        Else
            ' A specific year is only used with more than one year and a first year other than 1.
            ' Otherwise the first year is set to 1.
            UseSpecYear = (SpecificYearFirst <> 1) 'Om vi börjar med year 1, då är det inget speciellt år

            If UseSpecYear Then
                SpecificYearFirst = SpecificYearFirst
            Else
                SpecificYearFirst = 1
            End If
            For År As Integer = 0 To NrOfYear - 1
                For Manad As Integer = 1 To 12
                    ' Uses the same running month numbering as TotalMonth. År 1 with Manad 3 gives
                    ' 15.
                    Dim index As Integer = År * 12 + Manad
                    If UseSpecYear Then
                    Else
                    End If
                Next
            Next
        End If
    End Sub
    Public Sub CopyOf(ByVal Source As Complete)
        Name = Source.Name
        UseSpecYear = Source.UseSpecYear
    End Sub
End Class

Public Class MonthValueClass
    Public Mother As Schedule_Class
    Public Version As String = "1.1"
    Public LoadVersion As String = "0"
    Public OkDate As Date
    Public My_Name As String
    Public Year As Integer
    Public Month As Integer
    Public YearSpec As Integer
    Public My_Face As Integer
    Public Name As String
    Public UseSpecYear As Boolean
    Public Item_NrOf As Integer
    Public Display_Name As String
    Public Display_Name_Short As String
    Public Consistent_Name As String
    Public Number As Long
    Public IndoorTemp As Single 'Rumstemperatur i C grader
    Public FasIndex As Integer

    Public Sub New(ByVal MotherIn As Schedule_Class, ByVal My_FaceIn As Integer, ByVal My_NameIn As String)
        Mother = MotherIn
        My_Name = My_NameIn
        My_Face = My_FaceIn
    End Sub

    ''' <summary>
    ''' OkDate, Year, Month, YearSpec, Display_Name_Short and the version fields are not copied.
    ''' They keep the target's values.
    ''' </summary>
    Public Sub CopyOf(ByVal Source As MonthValueClass)
        Mother = Source.Mother
        My_Name = Source.My_Name
        My_Face = Source.My_Face
        Name = Source.Name
        Display_Name = Source.Display_Name
        Consistent_Name = Source.Consistent_Name
        Number = Source.Number
        UseSpecYear = Source.UseSpecYear
        Item_NrOf = Source.Item_NrOf
        IndoorTemp = Source.IndoorTemp
        FasIndex = Source.FasIndex
    End Sub
    Sub SetData(ByVal Text As String)
        Dim TextSplit() As String
        Dim Delad() As String
        Dim Delat As String
        Dim Data As String
        Try
            'Load values
            '----------------------------------------------------------------------------------        
            TextSplit = Text.Split("¤")
            Delat = TextSplit(0)
            Data = TextSplit(1)
            Delad = Delat.Split("|")
            ' A key written with a leading "|" leaves the first part empty, so the second part is
            ' used as the key.
            If Delad(0) = "" Then
                Delad(0) = Delad(1)
            End If

            Select Case Delad(0)
                Case "Version" : LoadVersion = Data 'Om vi ska behöva ladda något speciellt
                ' CDate parses with the current culture. GetSavestring also writes OkDate through
                ' the current culture, so loading expects the same culture as saving.
                Case "OkDate" : OkDate = CDate(Data) 'Om vi ska behöva ladda något speciellt
                Case "My_Name" : My_Name = Data 'Om vi ska behöva ladda något speciellt
                Case "My_Face" : My_Face = Val(Data) 'Om vi ska behöva ladda något speciellt
                Case "Name" : Name = Data 'Om vi ska behöva ladda något speciellt
                ' The string is converted implicitly to Boolean. Only text such as "True" or
                ' "False" loads, and other text throws into the catch.
                Case "UseSpecYear" : UseSpecYear = Data 'Om vi ska behöva ladda något speciellt
                Case "Item_NrOf" : Item_NrOf = Val(Data) 'Om vi ska behöva ladda något speciellt
                Case "Display_Name" : Display_Name = Data 'Om vi ska behöva ladda något speciellt
                Case "Display_Name_Short" : Display_Name_Short = Data 'Om vi ska behöva ladda något speciellt
                Case "Consistent_Name" : Consistent_Name = Data 'Om vi ska behöva ladda något speciellt
                Case "Number" : Number = Val(Data) 'Om vi ska behöva ladda något speciellt
                Case "IndoorTemp" : IndoorTemp = DVal(Data) 'Om vi ska behöva ladda något speciellt
                Case "FasIndex" : FasIndex = Val(Data) 'Om vi ska behöva ladda något speciellt

                Case Else
                    ' An unknown key is skipped after the message, so any new key must be added
                    ' here before files containing it are loaded.
                    MsgBox("Hittar inte " + Delad(0) + " i class MonthValueClass!") : Exit Sub
            End Select
            '----------------------------------------------------------------------------------        
        Catch ex As Exception
            ' Errors on lines containing the "EOF -- " marker are silent, so the end-of-file line
            ' does not raise a message.
            If InStr(Text, "EOF -- ") > 0 Then
            Else
                MsgBox("Error in loading data in MonthValueClass !" + vbCrLf + Text + vbCrLf + ex.ToString)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Key names written here must match the cases in SetData. A key that SetData does not know
    ''' is skipped on load.
    ''' </summary>
    Function GetSavestring(ByVal MotherName As String)
        Dim Save As String

        Save = "<" + MotherName + "..Version>" + Version + "</>"
        Save += "<" + MotherName + ".." + "OkDate>" & OkDate & "</>"
        Save += "<" + MotherName + ".." + "My_Name>" + My_Name + "</>"
        Save += "<" + MotherName + ".." + "My_Face>" & My_Face & "</>"
        Save += "<" + MotherName + ".." + "Name>" + Name + "</>"
        Save += "<" + MotherName + ".." + "UseSpecYear>" & UseSpecYear & "</>"
        Save += "<" + MotherName + ".." + "Item_NrOf>" & Item_NrOf & "</>"
        Save += "<" + MotherName + ".." + "Display_Name>" + Display_Name + "</>"
        Save += "<" + MotherName + ".." + "Display_Name_Short>" + Display_Name_Short + "</>"
        Save += "<" + MotherName + ".." + "Consistent_Name>" + Consistent_Name + "</>"
        Save += "<" + MotherName + ".." + "Number>" & Number & "</>"
        Save += "<" + MotherName + ".." + "IndoorTemp>" & IndoorTemp & "</>"
        Save += "<" + MotherName + ".." + "FasIndex>" & FasIndex & "</>"
        Return Save
    End Function

End Class
