' Holds leakage-gap data, wall-layer data and facade airflow tables, and writes the first two to
' text and reads them back. LeakageData_Class and LayerClass each save two ways. GetSavestring
' builds tag lines that SetData reads back one key at a time. Savedata appends a START/END block
' to the shared GS.All text, which LeakageData_Class.LoadFormFileString walks again through
' GS.Part with a moving pointer. AAFak is set only by UpdateAAFak or by loading, so UpdateAAFak
' has to run after the gap inputs change. FacadePartsClass keeps one airflow table per part plus a
' running Total that ZeroTotal resets for each pressure case and month.
Imports System.Drawing
Imports System.Windows.Forms.DataVisualization.Charting
Public Class LeakageData_Class
    Public Version As String = "1.1"
    ''' <summary>
    ''' Receives the version text read by SetData or LoadFormFileString, so Version keeps the value
    ''' written on save.
    ''' </summary>
    Public LoadVersion As String = "0"

    Public Index As Integer
    Public Name As String
    Public SBredd As Double
    Public SDjup As Double
    Public AB As Double
    Public AL As Double

    ''' <summary>
    ''' AA is (AB + AL) * 2 * SBredd / (AB * AL), AAFak is filled only by UpdateAAFak or loading,
    ''' and Prop is SDjup / SBredd².
    ''' </summary>
    Public AA As Double
    Public AAFak As Double
    Public Prop As Double

    ''' <summary>
    ''' Sets the geometry and derives AA and Prop right away, but leaves AAFak at 0 until
    ''' UpdateAAFak runs. Example: AB = 2, AL = 3 and SBredd = 0.01 give AA = 5 * 2 * 0.01 / 6 ≈
    ''' 0.0167; with SDjup = 0.1, Prop = 0.1 / 0.0001 = 1000.
    ''' </summary>
    Sub New(ByVal Name_ As String,
            ByVal Index_ As Integer,
            ByVal SBredd_ As Double,
            ByVal SDjup_ As Double,
            ByVal AB_ As Double,
            ByVal AL_ As Double,
            ByVal AAA_ As Double)

        Name = Name_
        Index = Index_
        SBredd = SBredd_
        SDjup = SDjup_
        AB = AB_
        AL = AL_
        AA = (AB + AL) * 2 * SBredd / (AB * AL)
        Prop = SDjup / SBredd ^ 2

    End Sub

    ''' <summary>
    ''' Returns one line per field in the form &lt;MotherName..Key&gt;value&lt;/&gt;, each ended by
    ''' EndOfLineSign, and every key written here has a matching case in SetData. Numbers pass
    ''' through CStr, so they follow the current culture's number format.
    ''' </summary>
    Function GetSavestring(ByVal MotherName As String)
        Dim savestring As String = "<" + MotherName + "..Version>" + Version + "</>" + EndOfLineSign
        savestring += "<" + MotherName + "..Index>" + CStr(Index) + "</>" + EndOfLineSign
        savestring += "<" + MotherName + "..Name>" + Name + "</>" + EndOfLineSign
        savestring += "<" + MotherName + "..SBredd>" + CStr(SBredd) + "</>" + EndOfLineSign
        savestring += "<" + MotherName + "..SDjup>" + CStr(SDjup) + "</>" + EndOfLineSign
        savestring += "<" + MotherName + "..AB>" + CStr(AB) + "</>" + EndOfLineSign
        savestring += "<" + MotherName + "..AL>" + CStr(AL) + "</>" + EndOfLineSign
        savestring += "<" + MotherName + "..AA>" + CStr(AA) + "</>" + EndOfLineSign
        savestring += "<" + MotherName + "..AAFak>" + CStr(AAFak) + "</>" + EndOfLineSign
        savestring += "<" + MotherName + "..Prop>" + CStr(Prop) + "</>" + EndOfLineSign

        Return savestring
    End Function

    ''' <summary>
    ''' Reads one key/value pair. The text before the first ¤ holds the key, cut at the first |, and
    ''' the text after it is the value, converted implicitly to the field's type. Text without ¤
    ''' makes w(1) throw, and so does a value that won't convert; both reach the Catch, which shows
    ''' the message and leaves the field unchanged.
    ''' </summary>
    Sub SetData(Text As String) 'Kommer från settings-filen
        Try
            Dim id As String
            Dim w As String() = Text.Split("¤")
            Dim StringData As String = w(0)
            Dim SubData As String = w(1)
            id = StringData.Split("|")(0)

            Select Case id
                Case "Version"
                    LoadVersion = SubData
                Case "Index"
                    Index = SubData
                Case "Name"
                    Name = SubData
                Case "SBredd"
                    SBredd = SubData
                Case "SDjup"
                    SDjup = SubData
                Case "AB"
                    AB = SubData
                Case "AL"
                    AL = SubData
                Case "AA"
                    AA = SubData
                Case "AAFak"
                    AAFak = SubData
                Case "Prop"
                    Prop = SubData
                Case Else
                    ' An unknown key is skipped after the message, and loading goes on.
                    MsgBox("Hittar inte " + id + " i class LeakageData_Class!")
                    Exit Sub
            End Select

        Catch ex As Exception
            MsgBox("Error in loading data in LeakageData_Class !" + vbNewLine + Text + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' MemberwiseClone makes a shallow copy, but every field here is a number or a string, so the
    ''' copy can change without touching the original.
    ''' </summary>
    Function Copy() As LeakageData_Class
        Return MemberwiseClone()
    End Function

    ''' <summary>
    ''' Recomputes all three derived values from the current geometry. Example: DynamicViscosity =
    ''' 1.8e-5, SDjup = 0.1, SBredd = 0.001 and OutdoorAirDensity = 1.2 give AAFak = 48 * 1.8e-5 *
    ''' 0.1 / 1e-6 / 1.8 / 1.2 = 40.
    ''' </summary>
    Sub UpdateAAFak(ByVal DynamicViscosity As Double, ByVal OutdoorAirDensity As Double)
        AA = 0
        Try
            ' A width below 1e-9 counts as no gap, so all derived values become 0 rather than
            ' dividing by a near-zero SBredd².
            If SBredd < 0.000000001 Then
                AA = 0
                AAFak = 0
                Prop = 0
            Else
                AA = (AB + AL) * 2 * SBredd / (AB * AL)
                AAFak = 48 * DynamicViscosity * SDjup / (SBredd ^ 2) / 1.8 / OutdoorAirDensity
                Prop = SDjup / (SBredd ^ 2)
            End If
        Catch ex As Exception
            If OutdoorAirDensity = 0 Then OutdoorAirDensity = 1.2
            AA = 0
            AAFak = 0
            Prop = 0
        End Try
    End Sub

    ''' <summary>
    ''' Clears geometry and derived values; Name, Index and both version fields keep their values.
    ''' </summary>
    Sub Zero()
        SBredd = 0
        SDjup = 0
        AB = 0
        AL = 0
        AA = 0
        AAFak = 0
        Prop = 0

    End Sub

    ''' <summary>
    ''' Reads this object back from GS.Part starting at StartIndex and returns the index where
    ''' reading stopped, so the caller can go on from there. It returns 0 when GS.Part is Nothing or
    ''' the loop runs out of parts. Zero runs first, so any field missing from the block stays 0.
    ''' Load_Var_D returns the next pointer after a value. Name and Index have no case here, and
    ''' Savedata doesn't write them either.
    ''' </summary>
    Function LoadFormFileString(Block As String, StartIndex As Integer) As Integer
        If GS.Part Is Nothing = False Then
            Zero()
            Dim Pointer As Integer = StartIndex
            Dim Counter As Integer = 0
            Dim PartCount As Integer = GS.Part.Count

            While Pointer < GS.Nr And Pointer <= PartCount
                Select Case GS.Part(Pointer).Name
                    Case "Version"
                        LoadVersion = GS.Part(Pointer).Data
                        Pointer = Pointer + 1
                    Case "SBredd"
                        Pointer = Load_Var_D(Pointer, SBredd)
                    Case "SDjup"
                        Pointer = Load_Var_D(Pointer, SDjup)
                    Case "AB"
                        Pointer = Load_Var_D(Pointer, AB)
                    Case "AL"
                        Pointer = Load_Var_D(Pointer, AL)
                    Case "AA"
                        Pointer = Load_Var_D(Pointer, AA)
                    Case "AAFak"
                        Pointer = Load_Var_D(Pointer, AAFak)
                    Case "Prop"
                        Pointer = Load_Var_D(Pointer, Prop)
                    ' Stops without stepping past this marker, so the returned index still points
                    ' at it.
                    Case "End Block Climate"
                        Return Pointer
                    Case Else
                        ' Names containing a colon are block markers. A START part is stepped
                        ' over, while an END part is consumed and ends this read, matching the
                        ' pair written by Savedata.
                        If InStr(GS.Part(Pointer).Name, ":") > 0 Then
                            If GS.Part(Pointer).Data = "START" Then Pointer = Pointer + 1
                            If GS.Part(Pointer).Data = "END" Then
                                Pointer = Pointer + 1
                                Return Pointer
                            End If
                        Else
                            ' Any other unknown name is reported and skipped, and reading
                            ' continues.
                            MsgBox("Cant find Name = " + GS.Part(Pointer).Name)
                            Pointer = Pointer + 1
                        End If
                End Select
            End While
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Appends one block to GS.All: a START line and an END line that share Name plus the next
    ''' GS.BlockId, with the fields in between. The fields written are exactly the ones
    ''' LoadFormFileString has cases for.
    ''' </summary>
    Sub Savedata(ByVal Name As String)
        GS.BlockId += 1
        Dim Blockname As String = Name + ":" + CStr(GS.BlockId)
        GS.All += "<Block:" + Blockname + ">START</>" + vbNewLine
        GS.All += Save_Var_S("Version", Version)
        GS.All += Save_Var_D("SBredd", SBredd)
        GS.All += Save_Var_D("SDjup", SDjup)
        GS.All += Save_Var_D("AB", AB)
        GS.All += Save_Var_D("AL", AL)
        GS.All += Save_Var_D("AA", AA)
        GS.All += Save_Var_D("AAFak", AAFak)
        GS.All += Save_Var_D("Prop", Prop)


        GS.All += "<Block:" + Blockname + ">END</>" + vbNewLine
    End Sub


End Class

#Region "Class of Surface"

Public Class Surface_Class

    ''' <summary>
    ''' Writes only a version entry, in the same tag format as the other GetSavestring methods.
    ''' </summary>
    Function GetSavestring(ByVal MotherName As String)
        Return "<" + MotherName + "..Version>" + Version + "</>" + EndOfLineSign
    End Function

End Class

#End Region 'OK

#Region "Layer class"

Public Class LayerClass

    Public Version As String = "1.1"
    Public LoadVersion As String = "0"

    ''' <summary>
    ''' These defaults hold for a new layer; Zero sets every one of them to empty or 0 instead.
    ''' </summary>
    Public Name As String = "Unset"
    Public IsR As Boolean
    Public Tjocklek As Single = 0.1
    Public Lambda As Single = 1
    Public Rvärde As Single = 1

    Sub New()

    End Sub

    Sub Zero()
        Name = ""
        IsR = False
        Tjocklek = 0
        Lambda = 0
        Rvärde = 0
    End Sub

    Function GetSavestring(ByVal MotherName As String)
        Dim SaveString As String = "<" + MotherName + "..Version>" + Version + "</>" + EndOfLineSign
        SaveString += "<" + MotherName + "..Name>" + Name + "</>" + EndOfLineSign
        SaveString += "<" + MotherName + "..IsR>" + CStr(IsR) + "</>" + EndOfLineSign
        SaveString += "<" + MotherName + "..Tjocklek>" + CStr(Tjocklek) + "</>" + EndOfLineSign
        SaveString += "<" + MotherName + "..Lambda>" + CStr(Lambda) + "</>" + EndOfLineSign
        SaveString += "<" + MotherName + "..Rvärde>" + CStr(Rvärde) + "</>" + EndOfLineSign
        Return SaveString
    End Function

    ''' <summary>
    ''' Works like LeakageData_Class.SetData, and IsR accepts the True/False text that CStr writes.
    ''' Any exception shows the message and then stops the whole application through End.
    ''' </summary>
    Sub SetData(Text As String) 'Kommer från settings-filen
        Try
            Dim id As String
            Dim w As String() = Text.Split("¤")
            Dim StringData As String = w(0)
            Dim SubData As String = w(1)
            id = StringData.Split("|")(0)

            Select Case id
                Case "Version"
                    LoadVersion = SubData
                Case "Name"
                    Name = SubData
                Case "IsR"
                    IsR = SubData
                Case "Tjocklek"
                    Tjocklek = SubData
                Case "Lambda"
                    Lambda = SubData
                Case "Rvärde"
                    Rvärde = SubData
                Case Else
                    MsgBox("Hittar inte " + Text + " i class LayerClass!")
                    Exit Sub
            End Select

        Catch ex As Exception
            MsgBox("Error i class LayerClass!" + vbNewLine + Text + vbNewLine + ex.ToString)
            End
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same block layout as LeakageData_Class.Savedata, with the Single fields passed to
    ''' Save_Var_D. An exception is shown in a message box and not passed to the caller.
    ''' </summary>
    Sub Savedata(ByVal NameIn As String)
        Try
            GS.BlockId += 1
            Dim Blockname As String = NameIn + ":" + CStr(GS.BlockId)
            GS.All += "<Block:" + Blockname + ">START</>" + vbNewLine

            GS.All += Save_Var_S("Version", Version)
            GS.All += Save_Var_S("Name", Name)
            GS.All += Save_Var_B("IsR", IsR)
            GS.All += Save_Var_D("Tjocklek", Tjocklek)
            GS.All += Save_Var_D("Lambda", Lambda)
            GS.All += Save_Var_D("Rvärde", Rvärde)

            GS.All += "<Block:" + Blockname + ">END</>" + vbNewLine
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the layer's data but not Version or LoadVersion.
    ''' </summary>
    Sub CopyOf(Source As LayerClass)
        Name = Source.Name
        IsR = Source.IsR
        Tjocklek = Source.Tjocklek
        Lambda = Source.Lambda
        Rvärde = Source.Rvärde
    End Sub

End Class

''' <summary>
''' Each part table keeps its latest value per pressure case and month, while Total adds up every
''' value passed in. ZeroTotal must therefore run for a (Pres, Month) pair before a new round of
''' adds, or earlier values are counted again.
''' </summary>
Public Class FacadePartsClass

    Public Fönster As New FacadePartClass
    Public Facade As New FacadePartClass
    Public Aux As New FacadePartClass
    Public Total As New FacadePartClass

    Sub AddAirFlow_Fönster(ByVal Pres As Integer, ByVal Month As Integer, Value As Double)
        'I m3 / h och byggnadsdel
        Fönster.Airflow_m3ph(Pres, Month) = Value
        Total.Airflow_m3ph(Pres, Month) += Value
    End Sub

    Sub AddAirFlow_Facade(ByVal Pres As Integer, ByVal Month As Integer, Value As Double)
        'I m3 / h och byggnadsdel
        Facade.Airflow_m3ph(Pres, Month) = Value
        Total.Airflow_m3ph(Pres, Month) += Value
    End Sub

    Sub AddAirFlow_Aux(ByVal Pres As Integer, ByVal Month As Integer, Value As Double)
        'I m3 / h och byggnadsdel
        Aux.Airflow_m3ph(Pres, Month) = Value
        ' Math.Abs(NaN) > 0 is False, so a NaN value is stored in Aux but kept out of Total; a
        ' zero adds nothing either way.
        If Math.Abs(Value) > 0 Then
            Total.Airflow_m3ph(Pres, Month) += Value
        End If

        ' 1 m³/h is 1000 L over 3600 s, so dividing by 3.6 gives l/s: 36 m³/h becomes 10 l/s. Only
        ' this method fills Airflow_lps, and the Total figure uses whatever Total holds at this
        ' moment. Window and facade flows must therefore be added before Aux for the l/s total to
        ' include them.
        Aux.Airflow_lps(Pres, Month) = Aux.Airflow_m3ph(Pres, Month) / 3.6
        Total.Airflow_lps(Pres, Month) = Total.Airflow_m3ph(Pres, Month) / 3.6
    End Sub

    ''' <summary>
    ''' Clears only the m³/h total; Total.Airflow_lps is overwritten at the next AddAirFlow_Aux
    ''' call.
    ''' </summary>
    Sub ZeroTotal(Pres As Integer, Month As Integer)
        Total.Airflow_m3ph(Pres, Month) = 0
    End Sub


End Class

Public Class FacadePartClass
    ''' <summary>
    ''' Bounds (3, 600) allow indexes 0 to 3 for the pressure case and 0 to 600 for the month;
    ''' anything outside throws IndexOutOfRangeException.
    ''' </summary>
    Public Airflow_m3ph(3, 600) As Double
    Public Airflow_lps(3, 600) As Double


End Class

#End Region
