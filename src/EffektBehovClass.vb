''' <summary>
''' Holds a fixed set of Single values (Ledning, Ventilation, Totalt and the rest) and moves them to
''' and from the shared GS text store. Savedata appends every field to GS.All between numbered START
''' and END marker lines. LoadFormFileString zeroes every field, finds the block marker in GS.Part
''' from a start index, and loads each entry it recognises by name until that block's END. The
''' constructor stores only the parent in Mother, and PreCalc reads the volume, the air change for
''' one phase and an air UA value through Mother.Mother.Building.
''' </summary>
Public Class EffektBehovClass
    Public Version As String = "1.1"
    Public Mother As EnergyFaceClass 'Referencer till överordnad
    ''' <summary>
    ''' The constructor leaves this Nothing; PreCalc reaches the building through Mother.Mother
    ''' instead of this field.
    ''' </summary>
    Public Building As EnergyFaceClass 'Referencer till överordnad

    Public Ledning As Single
    Public Ventilation As Single
    Public Totalt As Single
    Public EffektPerM2 As Single
    Public EffektPerM3 As Single
    Public EnergiDygn As Single
    Public EnergiVecka As Single
    Public EnergiMånad As Single
    Public MarkPart As Single
    Public Delta_T_Mark As Single
    Public Delta_T_Luft As Single

    Public DLuft As Single
    Public DMark As Single

    Public Sub New(ByVal MotherIn As EnergyFaceClass)
        Mother = MotherIn
    End Sub

    Public Sub Zero()
        Ledning = 0
        Ventilation = 0
        Totalt = 0
        EffektPerM2 = 0
        EffektPerM3 = 0
        EnergiDygn = 0
        EnergiVecka = 0
        EnergiMånad = 0
        MarkPart = 0
        Delta_T_Mark = 0
        Delta_T_Luft = 0
        DLuft = 0
        DMark = 0
    End Sub

    Public Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer
        If GS.Part IsNot Nothing Then
            Dim ThisCommand As String
            Dim LookFor As String
            Dim i As Integer
            Dim Bitar() As String
            Dim BlockName As String
            Dim BlockNr As Integer
            Dim StepStart As Integer

            ' Zeroing first means a field absent from the stored block reads back as 0 instead of
            ' keeping a value from before the load.
            Zero()
            i = StartIndex
            Dim PartCount As Integer = GS.Part.Count
            ' Block must appear at or after StartIndex, because this scan stops only when an
            ' entry's Name equals it.
            While GS.Part(i).Name <> Block
                i += 1
            End While
            ' The only way to return a non-zero result is the END return inside the loop; running
            ' past GS.Nr or the array count, or a missing GS.Part, yields 0.
            While i <= GS.Nr And i <= PartCount
                StepStart = i
                LookFor = GS.Part(i).Name
                If LookFor = "Version" Then i = Load_Var_S(i, Version)

                If LookFor = "Ledning" Then i = Load_Var_D(i, Ledning)
                If LookFor = "Ventilation" Then i = Load_Var_D(i, Ventilation)
                If LookFor = "Totalt" Then i = Load_Var_D(i, Totalt)
                If LookFor = "EffektPerM2" Then i = Load_Var_D(i, EffektPerM2)
                If LookFor = "EffektPerM3" Then i = Load_Var_D(i, EffektPerM3)
                If LookFor = "EnergiDygn" Then i = Load_Var_D(i, EnergiDygn)
                If LookFor = "EnergiVecka" Then i = Load_Var_D(i, EnergiVecka)
                If LookFor = "EnergiMånad" Then i = Load_Var_D(i, EnergiMånad)
                If LookFor = "MarkPart" Then i = Load_Var_D(i, MarkPart)
                If LookFor = "Delta_T_Mark" Then i = Load_Var_D(i, Delta_T_Mark)
                If LookFor = "Delta_T_Luft" Then i = Load_Var_D(i, Delta_T_Luft)
                If LookFor = "DLuft" Then i = Load_Var_D(i, DLuft)
                If LookFor = "DMark" Then i = Load_Var_D(i, DMark)

                If InStr(LookFor, ":") > 0 Then
                    Bitar = GS.Part(i).Name.Split(":")
                    BlockName = Bitar(0)
                    BlockNr = Val(Bitar(1))
                    If LookFor = Block Then
                        ThisCommand = GS.Part(i).Data
                        ' END steps past the marker and returns that index, so an END at entry 20
                        ' returns 21, where a caller can start reading the next block.
                        If ThisCommand = "START" Then i += 1
                        If ThisCommand = "END" Then
                            i += 1
                            Return i
                        End If
                    End If
                End If
                ' If no recognised name or marker moved i in this step, i steps one entry on;
                ' unknown names are skipped this way, and a loaded field gets no extra step.
                If i = StepStart Then i += 1
            End While
        End If
        Return 0
    End Function

    Public Sub Savedata(ByVal Name As String)
        Try
            ' BlockId is raised before use, so each saved block gets a new number: with BlockId 4
            ' and Name "Effekt", both markers read <Block:Effekt:5>.
            GS.BlockId += 1
            Dim BlockNr As String = Name & ":" & GS.BlockId
            GS.All &= "<Block:" & BlockNr & ">START</>" & vbCrLf
            GS.All &= Save_Var_S("Version", Version, -1, -1)

            GS.All &= Save_Var_D("Ledning", Ledning, -1, -1)
            GS.All &= Save_Var_D("Ventilation", Ventilation, -1, -1)
            GS.All &= Save_Var_D("Totalt", Totalt, -1, -1)
            GS.All &= Save_Var_D("EffektPerM2", EffektPerM2, -1, -1)
            GS.All &= Save_Var_D("EffektPerM3", EffektPerM3, -1, -1)
            GS.All &= Save_Var_D("EnergiDygn", EnergiDygn, -1, -1)
            GS.All &= Save_Var_D("EnergiVecka", EnergiVecka, -1, -1)
            GS.All &= Save_Var_D("EnergiMånad", EnergiMånad, -1, -1)
            GS.All &= Save_Var_D("MarkPart", MarkPart, -1, -1)
            GS.All &= Save_Var_D("Delta_T_Mark", Delta_T_Mark, -1, -1)
            GS.All &= Save_Var_D("Delta_T_Luft", Delta_T_Luft, -1, -1)
            GS.All &= Save_Var_D("DLuft", DLuft, -1, -1)
            GS.All &= Save_Var_D("DMark", DMark, -1, -1)


            GS.All &= "<Block:" & BlockNr & ">END</>" & vbCrLf
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Public Sub PreCalc(ByVal FasNr As Integer)
        Dim V As Double = Mother.Mother.Building.GEOMETRI.Volym
        Dim Omsättning As Double = Mother.Mother.Building.HVAC.Omsättning(FasNr)
        Dim UALuft As Double = Mother.Mother.Building.GEOMETRI.Wall.UA_Luft()
    End Sub
End Class
