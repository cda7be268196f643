' Shows a machine park as up to eight side-by-side columns, one per machine. Each column is built
' from a header, text boxes indexed by row, two check boxes, a picture box and a button. On load
' the form fills MyMPA from the first alternative, sizes the month table from that alternative's
' schedule and offers 1 to 8 machines in the combo. The combo handler sets the shared NrOfMashine
' and calls DrawAll, which writes values into the columns, then calls dreft to size and place them
' and finally draws the monthly pictures. Every routine reaches controls through the Get*
' functions, which map a column or row number to a designer control.
Option Explicit On

Imports System.Windows.Forms
Partial Public Class MashinePark_Form
    Inherits System.Windows.Forms.Form

    REM Global Data
    Public Version As String = "1.1"
    ''' <summary>
    ''' Array bounds are inclusive upper indices, so EditData is 4 by 501 and LastEdit has 4
    ''' entries; LastEditData starts at -1.
    ''' </summary>
    Public EditData(3, 500) As String
    Public LastEdit(3) As Integer
    Public LastEditData As Integer = -1

    REM Form differnt purpose
    Public Max_År As Integer = 1
    ''' <summary>
    ''' Both maxima are overwritten on load; Max_Månad becomes years times 12, so a 3-year schedule
    ''' gives 36 months.
    ''' </summary>
    Public Max_Månad As Integer = 12
    Public Start_Månad As Integer = 1
    Public Stop_Månad As Integer = 12
    ''' <summary>
    ''' Set True only as the last step of Load, after MyMPA, Faser and the combo are filled.
    ''' </summary>
    Public Ready As Boolean = False

    ''' <summary>
    ''' Starts empty and is filled on load through CopyOf from ALT(1).MASHINEPARK; DrawAll reads
    ''' every displayed value from it.
    ''' </summary>
    Public MyMPA As Mashine_Park_Class = New Mashine_Park_Class(Nothing)

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Besides resetting MyMPA this zeroes NrOfMashine, and with a count of 0 dreft skips its whole
    ''' layout block.
    ''' </summary>
    Public Sub Zero()

        MyMPA.Zero()
        NrOfMashine = 0
        SelectAlternative = 0

    End Sub

    ''' <summary>
    ''' Order matters: the park and Faser must be filled before the combo gets its text, because the
    ''' selection handler draws from MyMPA at once.
    ''' </summary>
    Private Sub MashinePark_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 850
        Me.Height = 540

        REM 1. Set init Varaiblers
        MontInput_Panel.Top = 78
        MontInput_Panel.Left = 2

        REM 2. Laddning för teckning av värden

        REM 2A. Alternativ Värden frön den aktueta lösningen
        MyMPA.CopyOf(ALT(1).MASHINEPARK)
        Max_År = ALT(1).SCHEDULE.NrOfYear
        Max_Månad = ALT(1).SCHEDULE.NrOfYear * 12
        Dim M As Integer
        ' ReDim gives indices 0 to Max_Månad; the loop fills only 1 to Max_Månad from the
        ' schedule's MV entries, so index 0 keeps its default.
        ReDim Faser(Max_Månad)
        For M = 1 To Max_Månad
            Faser(M) = ALT(1).SCHEDULE.MV(M).FasIndex
        Next

        REM 4. Teckna de Alternativa värdena
        NrOf_Mashine_ComboBox.Items.Clear()
        ' The items are "1" to "8", so SelectedIndex 0 to 7 maps directly to 1 to 8 machines in
        ' the handler below.
        For M = 1 To 8
            NrOf_Mashine_ComboBox.Items.Add(CStr(M))
        Next

        NrOf_Mashine_ComboBox.Text = MyMPA.NrofMashines
        Ready = True
    End Sub

    Private Sub NrOf_Mashine_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles NrOf_Mashine_ComboBox.SelectedIndexChanged
        ' With no item selected SelectedIndex is -1, which yields 0 machines.
        NrOfMashine = NrOf_Mashine_ComboBox.SelectedIndex + 1

        DrawAll(MyMPA)
    End Sub

    ''' <summary>
    ''' Columns 1 to NrOfMashine get data and are shown, the rest are hidden; the per-column
    ''' visibility set here is then refined by dreft.
    ''' </summary>
    Private Sub DrawAll(MyMPA As Mashine_Park_Class)
        Dim Left As Long
        Dim X As Integer, y As Integer

        For X = 1 To NrOfMashine
            GetHeader(X).Text = MyMPA.Mashines(X).Name
            GetTextBox(1, X).Text = MyMPA.Mashines(X).Id
            GetTextBox(2, X).Text = MyMPA.Mashines(X).Användande.Face(1).AntalPerFas
            GetTextBox(3, X).Text = MyMPA.Mashines(X).Användande.Face(2).AntalPerFas
            GetTextBox(4, X).Text = MyMPA.Mashines(X).Användande.Face(3).AntalPerFas
            GetCB2(X).Checked = MyMPA.Mashines(X).Användande.AnvändMånadsvärden
            GetCB(X).Checked = MyMPA.Mashines(X).Användande.TermostaticControl
            GetTextBox(6, X).Text = MyMPA.Mashines(X).Bränsle.DriftPower_eletric
            GetTextBox(7, X).Text = MyMPA.Mashines(X).Bränsle.VärmePower_eletric
            GetTextBox(8, X).Text = MyMPA.Mashines(X).Bränsle.VärmePower_districtheat
            GetTextBox(9, X).Text = MyMPA.Mashines(X).Bränsle.VärmePower_oil
            GetTextBox(10, X).Text = MyMPA.Mashines(X).Bränsle.VärmePower_gas
            GetTextBox(11, X).Text = MyMPA.Mashines(X).Bränsle.VärmePower_other
            GetTextBox(12, X).Text = MyMPA.Mashines(X).Servicecost
            GetTextBox(13, X).Text = MyMPA.Mashines(X).Rentalcost
            GetTextBox(14, X).Text = MyMPA.Mashines(X).Avfuktmängd
            View_Column(X, True)
            ' Ends holding the left edge of row 13 in the last shown column, which places the sort
            ' labels 60 px to its right.
            Left = GetTextBox(13, X).Left
        Next

        For X = NrOfMashine + 1 To 8
            View_Column(X, False)
        Next

        For X = 1 To 13
            GetSort(X).Left = Left + 60
        Next

REM 6.7 Tecknar värden
        dreft()

REM 6.7 Tecknar Månadsvärden
        For y = 1 To MyMPA.NrofMashines
            ' This loop runs to MyMPA.NrofMashines rather than the combo count.
            DrawAParkYear(GetDataPicture(y), y, Nothing, True, 0)
        Next

    End Sub

    ''' <summary>
    ''' Splits the span from 248 to 758 (510 px) evenly among the machines, each column being the
    ''' step minus a 10 px gap. Example with 3 machines: xDiff = 170, Width = 160, Xa = 278, 448,
    ''' 618, and Xa(0) = 788.
    ''' </summary>
    Sub dreft()
        Dim Width As Single
        Dim x0 As Integer, x1 As Integer
        Dim xDiff As Single
        Dim X As Integer
        Dim y As Integer
        X0 = 248
        x1 = 758
        Width = 10
        ' With zero machines the quotient is not finite, but the If below keeps it from reaching
        ' any control.
        xDiff = (x1 - X0) / NrOfMashine
        Width = xDiff - Width
        Dim Xa(8) As Integer
        Dim i As Integer
        If NrOfMashine > 0 Then
            Xa(1) = 280 - 2
            For i = 2 To NrOfMashine
                ' Xa is Integer, so each fractional step is rounded as it accumulates; 7 machines
                ' give a step of about 72.86 and Xa(2) = 351.
                Xa(i) = Xa(i - 1) + xDiff
            Next
            ' Slot 0 is reused for the position just right of the last column, where the sort
            ' labels go.
            Xa(0) = Xa(NrOfMashine) + xDiff

            For i = 1 To 8
                GetHeader(i).Width = Width
                GetCB(i).Width = Width
                GetCB2(i).Width = Width
                GetDataPicture(i).Width = Width
                GetDataButton(i).Width = Width

                If i <= NrOfMashine Then
                    GetHeader(i).Visible = True
                    GetHeader(i).Left = Xa(i)
                    GetCB(i).Visible = True
                    ' Both check boxes sit half a column width in from the column's left edge.
                    GetCB(i).Left = Xa(i) + Width / 2
                    GetCB2(i).Visible = True
                    GetCB2(i).Left = Xa(i) + Width / 2

                    GetDataPicture(i).Visible = True
                    GetDataPicture(i).Left = Xa(i)
                    GetDataButton(i).Visible = True
                    GetDataButton(i).Left = Xa(i)

                    ' Rows 12 and 13 stay hidden for every shown column, labels and text boxes
                    ' alike; row 5 has no text box, so Case 5 does nothing.
                    RowLabel_12.Visible = False
                    RowLabel_13.Visible = False
                    For y = 1 To 14
                        Select Case y
                            Case 5
                            Case 12, 13
                                GetTextBox(y, i).Visible = False
                            Case Else
                                GetTextBox(y, i).Visible = True
                                GetTextBox(y, i).Width = Width
                                GetTextBox(y, i).Left = Xa(i)
                        End Select
                    Next
                    ' When the monthly-values box is checked, the picture and button replace the
                    ' three per-phase rows 2 to 4 and the year is redrawn; otherwise those rows
                    ' return and the picture is hidden.
                    If GetCB2(i).Checked Then
                        GetTextBox(2, i).Visible = False
                        GetTextBox(3, i).Visible = False
                        GetTextBox(4, i).Visible = False
                        GetDataPicture(i).Visible = True
                        GetDataButton(i).Visible = True
                        DrawAParkYear(GetDataPicture(i), i, Nothing, True, 0)
                    Else
                        GetTextBox(2, i).Visible = True
                        GetTextBox(3, i).Visible = True
                        GetTextBox(4, i).Visible = True
                        GetDataPicture(i).Visible = False
                        GetDataButton(i).Visible = False
                    End If

                Else
                    ' Columns past the count lose every control, including rows 12 and 13.
                    GetHeader(i).Visible = False
                    GetCB(i).Visible = False
                    GetCB2(i).Visible = False
                    GetDataPicture(i).Visible = False
                    GetDataButton(i).Visible = False
                    For y = 1 To 14
                        Select Case y
                            Case 5
                            Case 12, 13
                                GetTextBox(y, i).Visible = False
                            Case Else
                                GetTextBox(y, i).Visible = False
                        End Select
                    Next
                End If
            Next

            For i = 1 To 14
                GetSort(i).Left = Xa(0)
            Next
        End If

        ' Runs after either branch, so row 5 and each CB box end up hidden after any layout pass,
        ' whatever DrawAll or View_Column set.
        RowLabel_5.Visible = False
        For i = 1 To 8
            GetCB(i).Visible = False
        Next
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Rows 2 to 4 also switch the column's picture and button, and row 5 maps to the CB box
    ''' instead of a text box; DrawAll calls this before dreft, so dreft's choices are the ones that
    ''' remain.
    ''' </summary>
    Private Sub View_Column(Col As Integer, Mode As Boolean)

        REM Label Header
        GetHeader(Col).Visible = Mode
        REM TextBoxes (All)
        Dim X As Integer
        For X = 1 To 14
            If X = 2 Or X = 3 Or X = 4 Then
                GetDataPicture(Col).Visible = Mode
                GetDataButton(Col).Visible = Mode
                GetTextBox(X, Col).Visible = Mode
            Else
                If X = 5 Then
                    GetCB(Col).Visible = Mode
                Else
                    GetTextBox(X, Col).Visible = Mode
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Maps column 1 to 8 to its check box; any other number gives Nothing, so callers must stay in
    ''' that range. GetCB2, GetDataButton, GetDataPicture and GetHeader follow the same pattern.
    ''' </summary>
    Function GetCB(Col As Integer) As CheckBox
        Select Case Col
            Case 1
                GetCB = CheckBox_1
            Case 2
                GetCB = CheckBox_2
            Case 3
                GetCB = CheckBox_3
            Case 4
                GetCB = CheckBox_4
            Case 5
                GetCB = CheckBox_5
            Case 6
                GetCB = CheckBox_6
            Case 7
                GetCB = CheckBox_7
            Case 8
                GetCB = CheckBox_8
            Case Else
                GetCB = Nothing
        End Select
    End Function

    ''' <summary>
    ''' Returns the per-column box whose state DrawAll takes from AnvändMånadsvärden and dreft uses
    ''' to choose between per-phase rows and the monthly picture.
    ''' </summary>
    Function GetCB2(Col As Integer) As CheckBox
        Select Case Col
            Case 1
                GetCB2 = CheckBox_M1
            Case 2
                GetCB2 = CheckBox_M2
            Case 3
                GetCB2 = CheckBox_M3
            Case 4
                GetCB2 = CheckBox_M4
            Case 5
                GetCB2 = CheckBox_M5
            Case 6
                GetCB2 = CheckBox_M6
            Case 7
                GetCB2 = CheckBox_M7
            Case 8
                GetCB2 = CheckBox_M8
            Case Else
                GetCB2 = Nothing
        End Select
    End Function

    ''' <summary>
    ''' Unlike the column lookups this takes rows 1 to 14; DrawAll moves only rows 1 to 13, while
    ''' dreft moves all 14.
    ''' </summary>
    Public Function GetSort(Row As Integer) As Label
        Select Case Row
            Case 1
                GetSort = Sort_Label_1
            Case 2
                GetSort = Sort_Label_2
            Case 3
                GetSort = Sort_Label_3
            Case 4
                GetSort = Sort_Label_4
            Case 5
                GetSort = Sort_Label_5
            Case 6
                GetSort = Sort_Label_6
            Case 7
                GetSort = Sort_Label_7
            Case 8
                GetSort = Sort_Label_8
            Case 9
                GetSort = Sort_Label_9
            Case 10
                GetSort = Sort_Label_10
            Case 11
                GetSort = Sort_Label_11
            Case 12
                GetSort = Sort_Label_12
            Case 13
                GetSort = Sort_Label_13
            Case 14
                GetSort = Sort_Label_14
            Case Else
                GetSort = Nothing
        End Select
    End Function

    ''' <summary>
    ''' The column's button is shown and hidden together with its picture box in every layout
    ''' routine.
    ''' </summary>
    Public Function GetDataButton(Col As Integer) As Button
        Select Case Col
            Case 1
                GetDataButton = Data_Button_1
            Case 2
                GetDataButton = Data_Button_2
            Case 3
                GetDataButton = Data_Button_3
            Case 4
                GetDataButton = Data_Button_4
            Case 5
                GetDataButton = Data_Button_5
            Case 6
                GetDataButton = Data_Button_6
            Case 7
                GetDataButton = Data_Button_7
            Case 8
                GetDataButton = Data_Button_8
            Case Else
                GetDataButton = Nothing
        End Select
    End Function

    ''' <summary>
    ''' Also passed to DrawAParkYear as the drawing target for that column's year.
    ''' </summary>
    Public Function GetDataPicture(Col As Integer) As PictureBox
        Select Case Col
            Case 1
                GetDataPicture = Data_PictureBox_1
            Case 2
                GetDataPicture = Data_PictureBox_2
            Case 3
                GetDataPicture = Data_PictureBox_3
            Case 4
                GetDataPicture = Data_PictureBox_4
            Case 5
                GetDataPicture = Data_PictureBox_5
            Case 6
                GetDataPicture = Data_PictureBox_6
            Case 7
                GetDataPicture = Data_PictureBox_7
            Case 8
                GetDataPicture = Data_PictureBox_8
            Case Else
                GetDataPicture = Nothing
        End Select
    End Function

    ''' <summary>
    ''' Headers are text boxes, so the machine name written by DrawAll can be edited in place.
    ''' </summary>
    Public Function GetHeader(Col As Integer) As TextBox
        Select Case Col
            Case 1
                GetHeader = Head_TextBox_1
            Case 2
                GetHeader = Head_TextBox_2
            Case 3
                GetHeader = Head_TextBox_3
            Case 4
                GetHeader = Head_TextBox_4
            Case 5
                GetHeader = Head_TextBox_5
            Case 6
                GetHeader = Head_TextBox_6
            Case 7
                GetHeader = Head_TextBox_7
            Case 8
                GetHeader = Head_TextBox_8
            Case Else
                GetHeader = Nothing
        End Select
    End Function
End Class
