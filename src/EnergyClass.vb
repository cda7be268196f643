''' <summary>
''' Top-level energy data for three phases, FasNr(1) to FasNr(3). Unlike the other classes, Savedata
''' appends to GS.All instead of returning a string.
''' </summary>
Public Class EnergyClass
    Public Building As Solution_Class
    Public Version As String = "1.1"
    Public FasNr(3) As EnergyFaceClass
    Public Control As Single
    Public AreaPerVolym As Single

    Public Sub New()
        ' Constructor
    End Sub
    ''' <summary>
    ''' FasNr(1) to FasNr(3) must be assigned before this runs, because the constructor leaves them
    ''' Nothing.
    ''' </summary>
    Public Sub Zero()

        FasNr(1).Zero()
        FasNr(2).Zero()
        FasNr(3).Zero()
        Control = 0
        AreaPerVolym = 0

    End Sub
    Public Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer
        '--------------------------------------------------------------------------
        '
        '   Read from file. Look up the data in variabel Block, find the variable name 
        '   given in Variabel Name. Then read the data from the same record
        '   in Data (Same Id) But only the rest of the line is read and is 
        '   checked against the Name in Text
        '
        '--------------------------------------------------------------------------
        Dim MyData As String
        Dim MyName As String
        Dim Count As Integer
        Dim PartCount As Integer
        Dim MyText As String
        Dim MyNumber As Integer
        Dim StepStart As Integer

        If GS.Part IsNot Nothing Then
            Zero()
            '-----------------------------------------------------------------
            '   Loop through values in the block until End found or index is out of bounds
            '
            Count = StartIndex
            PartCount = GS.Part.Count
            ' Skips forward to the record whose name equals Block exactly. There is no bound on
            ' this loop, so Block must occur at or after StartIndex.
            Do While (GS.Part(Count).Name <> Block)
                Count = Count + 1
            Loop
            Do While Count <= GS.Nr And Count <= PartCount
                StepStart = Count
                MyName = GS.Part(Count).Name
                If MyName = "Version" Then Count = Load_Var_S(Count, Version)
                If MyName = "Control" Then Count = Load_Var_D(Count, Control)
                If MyName = "AreaPerVolym" Then Count = Load_Var_D(Count, AreaPerVolym)

                If InStr(MyName, ":", CompareMethod.Binary) > 0 Then
                    ' Block names take the form "Text:Number". For example, "FasNr(2):14" gives
                    ' MyText "FasNr(2)" and MyNumber 14. Only the text part chooses the phase.
                    Dim st As String() = GS.Part(Count).Name.Split(CChar(":"))
                    MyText = st(0)
                    MyNumber = CInt(Val(st(1)))

                    If MyText = "FasNr(1)" Then Count = FasNr(1).LoadFormFileString(MyName, Count)
                    If MyText = "FasNr(2)" Then Count = FasNr(2).LoadFormFileString(MyName, Count)
                    If MyText = "FasNr(3)" Then Count = FasNr(3).LoadFormFileString(MyName, Count)

                    ' Only this block's own name counts as header or trailer, because the phase
                    ' loaders consume their own START and END records.
                    If MyName = Block Then
                        MyData = GS.Part(Count).Data
                        If MyData = "START" Then Count = Count + 1
                        If MyData = "END" Then Return Count + 1
                    End If
                End If
                ' A pass that read nothing steps one record on.
                If Count = StepStart Then Count = Count + 1
            Loop
        End If
        Return 0

    End Function

    Public Sub Savedata(ByVal Name As String)
        '
        '==============================================================================
        Dim IdName As String

        Try

            ' Header and END share the id "Name:BlockId". The phase blocks are appended between
            ' them, so they nest inside this block.
            GS.BlockId += 1
            IdName = Name & ":" & GS.BlockId
            GS.All &= "<Block:" & IdName & ">START</>" & vbNewLine

            GS.All &= Save_Var_S("Version", Version)

            GS.All &= Save_Var_D("Control", Control)
            GS.All &= Save_Var_D("AreaPerVolym", AreaPerVolym)

            FasNr(1).Savedata("FasNr(1)")
            FasNr(2).Savedata("FasNr(2)")
            FasNr(3).Savedata("FasNr(3)")
            GS.All &= "<Block:" & IdName & ">END</>" & vbNewLine

        Catch ex As Exception
            Call MsgBox(ex.ToString())

        End Try

    End Sub

End Class
