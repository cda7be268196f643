''' <summary>
''' Holds six area values for one floor plus its plan number, and moves them to and from the shared
''' GS buffers. Savedata appends a START marker, one line per value and an END marker to GS.All.
''' LoadFormFileString reads the parsed GS.Part entries from a given position and returns the
''' position just past the END marker, so the parent FuktYtor_Class loader can carry on from there.
''' </summary>
Public Class FuktYteData_Class

    Public Mother As FuktYtor_Class
    Public GrandMother As FuktNivaData_Class
    Public Plan As Integer
    Public Version As String = "1.1"
    Public Yttervägg As Double = 0
    Public Tak As Double = 0
    Public Bjälklag_underkant As Double = 0
    Public Bjälklag_överkant As Double = 0
    Public Grund As Double = 0
    Public Innervägg As Double = 0

    Public Sub New(ByVal MotherIn As FuktYtor_Class, ByVal PlanIn As Integer)
        Mother = MotherIn
        Plan = PlanIn
    End Sub

    ''' <summary>
    ''' Clears only the areas; Version, Plan and the parent links keep their values.
    ''' </summary>
    Sub Zero()
        Yttervägg = 0
        Tak = 0
        Bjälklag_underkant = 0
        Bjälklag_överkant = 0
        Grund = 0
        Innervägg = 0
    End Sub

    ''' <summary>
    ''' Entries are matched by name, so their order inside the block does not matter, and each
    ''' Load_Var_* call returns the position of the next entry. Returns 0 (Nothing as Integer) if
    ''' the entries end before an END marker or GS.Part is Nothing.
    ''' </summary>
    Public Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer
        Dim Index, I, Count As Integer
        Dim BlockName As String
        If GS.Part Is Nothing = False Then
            Zero()
            Index = StartIndex
            I = 0
            Count = GS.Part.Count
            Do While Index < GS.Nr And Index <= Count
                Select Case GS.Part(Index).Name
                    Case "Version"
                        Index = Load_Var_S(Index, Version)
                    ' Savedata writes no Plan entry, so after a reload Plan keeps the value given
                    ' to the constructor.
                    Case "Plan"
                        Index = Load_Var_I(Index, Plan)
                    Case "Yttervägg"
                        Index = Load_Var_D(Index, Yttervägg)
                    Case "Tak"
                        Index = Load_Var_D(Index, Tak)
                    Case "Bjälklag_underkant"
                        Index = Load_Var_D(Index, Bjälklag_underkant)
                    Case "Bjälklag_överkant"
                        Index = Load_Var_D(Index, Bjälklag_överkant)
                    Case "Grund"
                        Index = Load_Var_D(Index, Grund)
                    Case "Innervägg"
                        Index = Load_Var_D(Index, Innervägg)
                    Case Else
                        ' Marker entries of this block: START steps past itself, and END steps
                        ' past itself and ends the load here.
                        If InStr(GS.Part(Index).Name, "FuktYteData") > 0 Then
                            Load_Var_S(Index, BlockName)
                            If BlockName = "START" Then Index += 1
                            If BlockName = "END" Then
                                Index += 1
                                Return Index
                            End If
                        Else
                            MsgBox("Cant find Name = " & GS.Part(Index).Name)
                            Index += 1
                        End If
                End Select
            Loop
        End If
        Return Nothing
    End Function

    Public Sub Savedata(ByVal Name As String)
        Dim BlockName As String
        Try
            ' The shared counter gives each block a distinct name Name:Id. The loader only
            ' recognises the markers when Name contains FuktYteData, as the parent passes.
            GS.BlockId += 1
            BlockName = Name & ":" & GS.BlockId
            GS.All &= "<Block:" & BlockName & ">START</>" & vbCrLf
            GS.All &= Save_Var_S("Version", Version, -1, -1)
            GS.All &= Save_Var_D("Yttervägg", Yttervägg, -1, -1)
            GS.All &= Save_Var_D("Tak", Tak, -1, -1)
            GS.All &= Save_Var_D("Bjälklag_underkant", Bjälklag_underkant, -1, -1)
            GS.All &= Save_Var_D("Bjälklag_överkant", Bjälklag_överkant, -1, -1)
            GS.All &= Save_Var_D("Grund", Grund, -1, -1)
            GS.All &= Save_Var_D("Innervägg", Innervägg, -1, -1)
            GS.All &= "<Block:" & BlockName & ">END</>" & vbCrLf
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub


End Class
