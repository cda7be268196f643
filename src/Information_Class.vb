Public Class Information_Class
    ''' <summary>
    ''' Written out by GetSavestring, but SetData never assigns it: a loaded "Version" value goes to
    ''' LoadVersion instead, so this keeps the class's own value after a load.
    ''' </summary>
    Public Version As String = "1.1"
    ''' <summary>
    ''' Holds the Version value read by SetData; it stays "0" when the loaded data has no Version
    ''' entry.
    ''' </summary>
    Public LoadVersion As String = "0"
    Public ProjectArea As String = "c:\Program Files (x86)\E-KUB"
    Public Fastighet As String = "Lindqvist nya kontor"
    Public Fastighetsägare As String = "Erik Lindqvist"
    Public Fastighetsbeteckning As String = "Exempelby 1:1"
    Public FileName As String = ""
    Public Konsulter As String = "Exempelkonsult HB"
    Public Projektbeskrivning As String
    Public PlaneradeVerksamhet As String = "Kontor"
    Public AntalBilder As Integer = 2
    Public TotScale As Double = 100
    Public Bild_1 As String = "c:\Program Files (x86)\E-KUB\Picture_1.png"
    Public Bild_1_BT As String
    Public Bild_2 As String = "c:\Program Files (x86)\E-KUB\Picture_2.png"
    Public Bild_2_BT As String
    Public Ort As String = "Göteborg"
    Public Klimatfil As String = "Göteborg"
    ''' <summary>
    ''' The date is written by string concatenation and read back by implicit String-to-Date
    ''' conversion, so both directions depend on the current culture's date format.
    ''' </summary>
    Public OkDate As DateTime = "2000-01-01 12:00:00"


    Sub s()

    End Sub


    ''' <summary>
    ''' Builds one flat string of entries shaped "&lt;MotherName..Key&gt;value&lt;/&gt;" with no
    ''' escaping of values. For example, MotherName "Info" and Version "1.1" give
    ''' "&lt;Info..Version&gt;1.1&lt;/&gt;". Only OkDate repeats the prefix, giving
    ''' "&lt;Info..Info..OkDate&gt;…&lt;/&gt;", and LoadVersion and FileName are not written.
    ''' </summary>
    Function GetSavestring(ByVal MotherName As String) As String
        Dim Savestring As String
        Savestring = "<" & MotherName & ".." & "Version>" & Version & "</>"
        Savestring = Savestring & "<" & MotherName & ".." & MotherName & ".." & "OkDate>" & OkDate & "</>"
        Savestring = Savestring & "<" & MotherName & ".." & "ProjectArea>" & ProjectArea & "</>"
        Savestring = Savestring & "<" & MotherName & ".." & "Fastighet>" & Fastighet & "</>"
        Savestring = Savestring & "<" & MotherName & ".." & "Fastighetsägare>" & Fastighetsägare & "</>"
        Savestring = Savestring & "<" & MotherName & ".." & "Fastighetsbeteckning>" & Fastighetsbeteckning & "</>"
        Savestring = Savestring & "<" & MotherName & ".." & "Konsulter>" & Konsulter & "</>"
        Savestring = Savestring & "<" & MotherName & ".." & "Projektbeskrivning>" & Projektbeskrivning & "</>"
        Savestring = Savestring & "<" & MotherName & ".." & "PlaneradeVerksamhet>" & PlaneradeVerksamhet & "</>"
        Savestring = Savestring & "<" & MotherName & ".." & "AntalBilder>" & AntalBilder & "</>"
        Savestring = Savestring & "<" & MotherName & ".." & "TotScale>" & TotScale & "</>"
        Savestring = Savestring & "<" & MotherName & ".." & "Bild_1>" & Bild_1 & "</>"
        Savestring = Savestring & "<" & MotherName & ".." & "Bild_1_BT>" & Bild_1_BT & "</>"
        Savestring = Savestring & "<" & MotherName & ".." & "Bild_2>" & Bild_2 & "</>"
        Savestring = Savestring & "<" & MotherName & ".." & "Bild_2_BT>" & Bild_2_BT & "</>"
        Savestring = Savestring & "<" & MotherName & ".." & "Klimatfil>" & Klimatfil & "</>"
        Savestring = Savestring & "<" & MotherName & ".." & "Ort>" & Ort & "</>"

        Return (Savestring)
    End Function


    ''' <summary>
    ''' Applies one entry of the form "key¤value" to the matching field. The key may carry
    ''' "|"-separated extras, which are ignored. For example, "TotScale|x¤12.5" sets TotScale from
    ''' "12.5".
    ''' </summary>
    Sub SetData(ByVal Text As String)
        Try

            ' When the text has no "¤", s has one element, so reading s(1) throws and the Catch
            ' block handles it.
            Dim s() As String = Text.Split("¤")

            Dim t As String = s(0)
            Dim Value As String = s(1)
            Dim Tasks() As String = t.Split("|")
            Dim Task As String = Tasks(0)

            Select Case Task

                ' Routing this key to LoadVersion lets callers compare the stored version with
                ' Version.
                Case "Version" 'Depricated
                    LoadVersion = Value


                Case Else

                    Select Case Task
                        ' A value that cannot convert to a date throws and reaches the Catch
                        ' block's message.
                        Case "OkDate" : OkDate = Value
                        Case "ProjectArea" : ProjectArea = Value
                        Case "Fastighet" : Fastighet = Value
                        Case "Fastighetsägare" : Fastighetsägare = Value
                        Case "Fastighetsbeteckning" : Fastighetsbeteckning = Value
                        Case "Konsulter" : Konsulter = Value
                        Case "Projektbeskrivning" : Projektbeskrivning = Value
                        Case "PlaneradeVerksamhet" : PlaneradeVerksamhet = Value
                        ' Val reads only the leading number, so "3 st" gives 3 and "abc" gives 0.
                        ' CInt then rounds any fraction.
                        Case "AntalBilder" : AntalBilder = CInt(Val(Value))
                        Case "TotScale" : TotScale = DVal(Value)
                        Case "Bild_1" : Bild_1 = Value
                        Case "Bild_1_BT" : Bild_1_BT = Value
                        Case "Bild_2" : Bild_2 = Value
                        Case "Bild_2_BT" : Bild_2_BT = Value
                        Case "Klimatfil" : Klimatfil = Value
                        Case "Ort" : Ort = Value
                        Case Else
                            ' An unknown key is skipped after the message, and loading goes on.
                            MsgBox("Hittar inte " & Task & " i class Information_Class!") : Exit Sub
                    End Select

            End Select

        Catch ex As Exception
            ' Any failing text that contains the end marker "EOF -- " returns quietly with no
            ' message, for example a marker line that has no "¤".
            If InStr(Text, "EOF -- ") > 0 Then Exit Sub

            MsgBox("Error in loading data in Information_Class !" & vbCrLf &
                                                                    Text & vbCrLf &
                                                                    ex.ToString)
        End Try
    End Sub
End Class
