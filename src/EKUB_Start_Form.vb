' The start window of the program. On load it initializes shared state, builds the recent-file
' menu, records the layout of PictureBox1, PictureBox_PF1, PictureBox_Auction, Chart1 and
' Label1..Label11, and draws the energy chart. Each activation redraws the status and both charts
' and shows or hides the evaluation menu items according to Debug. Resizing scales every recorded
' position by the ratio of the current client size to the size captured at load. The open and save
' handlers set ALT(1).FileName before calling readdata, SaveProject and DealFileMemmory. The chart
' routines fill a DataTable month by month and bind it to existing chart series by column name, so
' the target chart must already contain enough series.
Imports System.IO
Imports System.DateTime
Imports System.Windows.Forms.DataVisualization.Charting

Public Class EKUB_Start_Form
    ''' <summary>
    ''' Passed to ShowFileMemory on load. Only the exact value "File" lets the title show the first
    ''' recent project; the initial "nonset" gives the new-project title.
    ''' </summary>
    Public FileComunication As String = "nonset"
    Public ShowAll As Boolean = False
    ''' <summary>
    ''' Index 0 holds the client width (x) and height (y) captured at load, and indices 1..11 hold
    ''' the load-time Left/Top of Label1..Label11. Load and Resize never touch indices 12..20.
    ''' </summary>
    Public LabelPlace_x(20) As Integer
    Public LabelPlace_y(20) As Integer
    ''' <summary>
    ''' BigPic_* are PictureBox1's absolute bounds. SAPic, DAPic and XAPic hold the Left/Top of
    ''' PictureBox_PF1, PictureBox_Auction and Chart1 as offsets from PictureBox1's corner, plus
    ''' their widths and heights, so Resize can rebuild them relative to PictureBox1.
    ''' </summary>
    Public BigPic_X, BigPic_W, BigPic_Y, BigPic_H, SAPic_X, SAPic_W, SAPic_Y, SAPic_H, DAPic_X, DAPic_W, DAPic_Y, DAPic_H, XAPic_X, XAPic_W, XAPic_Y, XAPic_H As Integer
    ''' <summary>
    ''' Label1's font at load. It stays Nothing until Load assigns it, and Resize skips all scaling
    ''' while it is Nothing, because the base layout has not been recorded yet.
    ''' </summary>
    Public MyFont As Font
    ''' <summary>
    ''' Holds the fonts that SetLabelInFront assigned to Label1..Label11, so each one can be
    ''' disposed once its replacement is on the label. Index 0 is never filled.
    ''' </summary>
    Private ScaledFonts(11) As Font

    ''' <summary>
    ''' Activated fires each time the form regains focus, for example after a child form closes. The
    ''' status and both charts are therefore redrawn from the current ALT(1) results whenever the
    ''' user returns here.
    ''' </summary>
    Private Sub E_KUB_Start_Form_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Call DrawActStatus()
        Call Draw_Energyuse(Chart1, 1)
        Call DrawFörlusterUppdelat(Chart2, Chart2, False)
        ' Every evaluation menu entry below follows the Debug flag for visibility, and its caption
        ' is reassigned on every activation.
        ToolStripSeparator1.Visible = Debug
        DebugMenyerDessaSynsEjILeverartProgramToolStripMenuItem.Visible = Debug
        EnergibehovFörUppvärmningUtanTorkutrustningToolStripMenuItem.Visible = Debug
        EnergibehovFörUppvärmningUtanTorkutrustningToolStripMenuItem.Text = "Energibehov för uppvärmning utöver torkutrustning (Detta val bara under utvärdering)"
        FörlusterTotaltToolStripMenuItem.Visible = Debug
        FörlusterTotaltToolStripMenuItem.Text = "Förluster totalt  (Detta val bara under utvärdering)"
        FukttillskottToolStripMenuItem.Visible = Debug
        FukttillskottToolStripMenuItem.Text = "Fukttillskott  (Detta val bara under utvärdering)"
        ResulterandeInomhustemperaturToolStripMenuItem.Visible = Debug
        ResulterandeInomhustemperaturToolStripMenuItem.Text = "Resulterande inomhustemperatur pga torkutrustning (Detta val bara under utvärdering)"
        EnergiförbrukningToolStripMenuItem.Visible = Debug
        EnergiförbrukningToolStripMenuItem.Text = "Energianvändning av torkutrustning  (Detta val bara under utvärdering)"
        VärdenToolStripMenuItem.Visible = Debug
        VärdenToolStripMenuItem.Text = "VärdenToolStripMenuItem  (Detta val bara under utvärdering)"
        LuftläkageIByggnadToolStripMenuItem.Visible = Debug
        LuftläkageIByggnadToolStripMenuItem.Text = "Luftläkage i byggnad  (Detta val bara under utvärdering)"
        KlimatpåverkanAsTorkutrustningToolStripMenuItem.Visible = Debug
        KlimatpåverkanAsTorkutrustningToolStripMenuItem.Text = "Klimatpåverkan av torkutrustning  (Detta val bara under utvärdering)"
        DebugMenyerDessaSynsEjILeverartProgramToolStripMenuItem1.Visible = Debug
        MaskinparkToolStripMenuItem.Visible = Debug
        MaskinparkToolStripMenuItem.Text = "Torkutrustning (Detta val bara under utvärdering)"

        ' Processes pending paint messages so the redrawn charts and menus appear before the
        ' handler returns.
        My.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' SaveIni runs here on a normal close of the form.
    ''' </summary>
    Private Sub E_KUB_Start_Form_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Call SaveIni()
    End Sub
    ''' <summary>
    ''' Runs at startup and again from NyttProjektToolStripMenuItem1_Click. Every run re-records the
    ''' base layout from the controls' current bounds, so after a resize the scale ratios restart at
    ''' 1 from that size.
    ''' </summary>
    Private Sub E_KUB_Start_Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim i As Integer
        ToolStripTextBox2.Text = "E-KUB VERSION 1 2024-08-21"
        Call Init()
        Call ShowFileMemory(FileComunication)
        ' The previous image is detached and disposed before the new one loads. This releases its
        ' GDI handle and the file lock that Bitmap.FromFile keeps on the source file.
        If File.Exists(ALT(1).Bild_1) Then
            If PictureBox_PF1.Image IsNot Nothing Then
                Dim OldImage As Image = PictureBox_PF1.Image
                PictureBox_PF1.Image = Nothing
                OldImage.Dispose()
            End If
            PictureBox_PF1.Image = Bitmap.FromFile(ALT(1).Bild_1)
            PictureBox_PF1.Visible = True
        Else
            PictureBox_PF1.Visible = False
        End If
        ' Whichever branch ran above, the picture box ends hidden here; only its loaded image
        ' remains.
        PictureBox_PF1.Visible = False
        ' Offsets are taken relative to PictureBox1, because Resize moves the other controls from
        ' PictureBox1's unchanged Left/Top. Example: PictureBox_PF1.Left = 300 and
        ' PictureBox1.Left = 20 give SAPic_X = 280. At a width ratio of 1.5 the control is placed
        ' at 20 + 420 = 440.
        BigPic_X = PictureBox1.Left
        BigPic_W = PictureBox1.Width
        BigPic_Y = PictureBox1.Top
        BigPic_H = PictureBox1.Height
        SAPic_X = PictureBox_PF1.Left - PictureBox1.Left
        SAPic_W = PictureBox_PF1.Width
        SAPic_Y = PictureBox_PF1.Top - PictureBox1.Top
        SAPic_H = PictureBox_PF1.Height
        DAPic_X = PictureBox_Auction.Left - PictureBox1.Left
        DAPic_W = PictureBox_Auction.Width
        DAPic_Y = PictureBox_Auction.Top - PictureBox1.Top
        DAPic_H = PictureBox_Auction.Height

        XAPic_X = Chart1.Left - PictureBox1.Left
        XAPic_W = Chart1.Width
        XAPic_Y = Chart1.Top - PictureBox1.Top
        XAPic_H = Chart1.Height

        ' From this point Resize stops skipping. This font's size is the base that every scaled
        ' label font is multiplied from.
        MyFont = Label1.Font

        ' Resize divides the current client size by this reference size to get its horizontal and
        ' vertical scale factors.
        LabelPlace_x(0) = Me.ClientSize.Width
        LabelPlace_y(0) = Me.ClientSize.Height
        ' Stores the designer positions of Label1..Label11. LabelInFront returns a label for every
        ' index in this range.
        For i = 1 To 11
            LabelPlace_x(i) = LabelInFront(i).Left
            LabelPlace_y(i) = LabelInFront(i).Top
        Next i
        Call Draw_Energyuse(Chart1, 1)

        My.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Uses the same index-to-menu-item mapping as GetFilememmoryItem but returns the
    ''' ToolStripMenuItem type. An index outside 1..5 shows a message box and returns Nothing.
    ''' </summary>
    Public Function oldGetMemmoryRow(Index As Integer) As ToolStripMenuItem
        Select Case Index
            Case 1 : Return ToolStripMenuItem5
            Case 2 : Return ToolStripMenuItem6
            Case 3 : Return ToolStripMenuItem7
            Case 4 : Return ToolStripMenuItem8
            Case 5 : Return ToolStripMenuItem9
            Case Else
                MsgBox("Hittar inte " & vbCrLf & Index & vbCrLf & " i class GetMemmoryRow i E-KUB_Start_Form!") : Return Nothing
        End Select
    End Function


    'Skapa program i filemenyn
    Sub ShowFileMemory(ByVal Proj As String)
        Dim Level As Integer

        ' The project title and an enabled Save item appear only when at least one recent entry
        ' exists, the first entry's file exists and Proj is exactly "File". For example, calling
        ' with "Select file" gives the new-project title even when the file is present.
        If FileMemmory_Antal > 0 Then
            If (FILE.Exists(FileMemmoryFull(1)) And (Proj = "File")) Then
                ' CDate throws InvalidCastException if the stored date text cannot be converted.
                Me.Text = "E-KUB " & FileMemmory(1) & " " & CDate(FileMemmoryDate(1)) & " " & ALT(1).Fastighet

                SparaProjektToolStripMenuItem.Enabled = True
                ' The Save caption shows the full path that SparaProjektToolStripMenuItem_Click
                ' will write to.
                SparaProjektToolStripMenuItem.Text = "Spara projekt (" & FileMemmoryFull(1) & ")"
            Else
                Me.Text = "EKUB Nytt projekt"
                SparaProjektToolStripMenuItem.Enabled = False
                SparaProjektToolStripMenuItem.Text = "Spara projekt"
            End If
        Else
            Me.Text = "EKUB Nytt projekt"
            SparaProjektToolStripMenuItem.Enabled = False
            SparaProjektToolStripMenuItem.Text = "Spara projekt"
        End If
        ' Each of the five menu slots is visible only if FileMemmory_Antal reaches its index. For
        ' example, Antal = 3 shows ToolStripMenuItem5..7 and hides items 8 and 9. A slot whose
        ' file no longer exists turns dark red and gets " (saknas)" appended.
        For Level = 1 To 5
            If FileMemmory_Antal >= Level Then
                GetFilememmoryItem(Level).Visible = True
                GetFilememmoryItem(Level).Text = FileMemmory(Level)
                If FILE.Exists(FileMemmoryFull(Level)) Then
                    GetFilememmoryItem(Level).ForeColor = Color.Black
                Else
                    GetFilememmoryItem(Level).ForeColor = Color.DarkRed
                    GetFilememmoryItem(Level).Text += " (saknas)"
                End If
            Else
                GetFilememmoryItem(Level).Visible = False
            End If
        Next Level
    End Sub
    ''' <summary>
    ''' Adds one row per month for years 0 to NrOfYear-1. Each row has nine values from
    ''' FaceMånadvärden for phases 1..3: the first three columns get VärmePower, the next three
    ''' DriftPower_eletric and the last three VärmePower_districtheat. Every value is divided by
    ''' 1000 and truncated with Int, so 2500.7 becomes 2. Series 0..8 must already exist on the
    ''' chart.
    ''' </summary>
    Public Sub DrawEnergy(Chart1 As DataVisualization.Charting.Chart)
        Dim El_Värme_Fas1, El_Värme_Fas2, El_Värme_Fas3, El_Fläkt_Fas1, El_Fläkt_Fas2, El_Fläkt_Fas3, Fjärrvärme_Fas1, Fjärrvärme_Fas2, Fjärrvärme_Fas3 As Double
        Dim str As String = ""
        Dim DT As New DataTable
        DT.Columns.Add("Name", GetType(System.String))

        DT.Columns.Add("Fas 1 otur", GetType(System.String))
        DT.Columns.Add("Fas 2 otur", GetType(System.String))
        DT.Columns.Add("Fas 3 otur", GetType(System.String))
        DT.Columns.Add("Fas 1 normal", GetType(System.String))
        DT.Columns.Add("Fas 2 normal", GetType(System.String))
        DT.Columns.Add("Fas 3 normal", GetType(System.String))
        DT.Columns.Add("Fas 1 tur", GetType(System.String))
        DT.Columns.Add("Fas 2 tur", GetType(System.String))
        DT.Columns.Add("Fas 3 tur", GetType(System.String))

        Dim Year As Integer = 0
        Dim nMonth As Integer
        Dim MonthName As String
        For Om As Integer = Year To ALT(1).SCHEDULE.NrOfYear - 1
            For iMonth As Integer = 1 To 12 'Each month
                ' The month index runs continuously across years. Om = 0, iMonth = 1 gives 1, and
                ' Om = 1, iMonth = 12 gives 24. The row label adds the year as Om + 1.
                nMonth = Om * 12 + iMonth
                El_Värme_Fas1 = Int(ALT(1).MASHINEPARK.Result(0).FaceMånadvärden(1, nMonth).VärmePower / 1000)
                El_Värme_Fas2 = Int(ALT(1).MASHINEPARK.Result(0).FaceMånadvärden(2, nMonth).VärmePower / 1000)
                El_Värme_Fas3 = Int(ALT(1).MASHINEPARK.Result(0).FaceMånadvärden(3, nMonth).VärmePower / 1000)

                El_Fläkt_Fas1 = Int(ALT(1).MASHINEPARK.Result(0).FaceMånadvärden(1, nMonth).DriftPower_eletric / 1000)
                El_Fläkt_Fas2 = Int(ALT(1).MASHINEPARK.Result(0).FaceMånadvärden(2, nMonth).DriftPower_eletric / 1000)
                El_Fläkt_Fas3 = Int(ALT(1).MASHINEPARK.Result(0).FaceMånadvärden(3, nMonth).DriftPower_eletric / 1000)

                Fjärrvärme_Fas1 = Int(ALT(1).MASHINEPARK.Result(0).FaceMånadvärden(1, nMonth).VärmePower_districtheat / 1000)
                Fjärrvärme_Fas2 = Int(ALT(1).MASHINEPARK.Result(0).FaceMånadvärden(2, nMonth).VärmePower_districtheat / 1000)
                Fjärrvärme_Fas3 = Int(ALT(1).MASHINEPARK.Result(0).FaceMånadvärden(3, nMonth).VärmePower_districtheat / 1000)

                str = str & " " & Format(El_Värme_Fas1, "0")

                MonthName = MonthNameShort(nMonth) & " år " & CStr(Om + 1)
                DT.Rows.Add(MonthName, El_Värme_Fas1, El_Värme_Fas2, El_Värme_Fas3, El_Fläkt_Fas1, El_Fläkt_Fas2, El_Fläkt_Fas3, Fjärrvärme_Fas1, Fjärrvärme_Fas2, Fjärrvärme_Fas3)
            Next iMonth
        Next Om

        ' Each series binds its X value to the "Name" column and its Y value to one named column,
        ' and is then renamed after that column. Only series 3 shows value labels.
        Chart1.DataSource = DT
        Chart1.Series(0).XValueMember = "Name"
        ' Set Y value member(s) from query using column names.
        Chart1.Series(0).YValueMembers = "Fas 1 otur"
        Chart1.Series(0).Name = "Fas 1 otur"
        Chart1.Series(0).IsValueShownAsLabel = False
        Chart1.Series(1).XValueMember = "Name"
        ' Set Y value member(s) from query using column names.
        Chart1.Series(1).YValueMembers = "Fas 2 otur"
        Chart1.Series(1).Name = "Fas 2 otur"
        Chart1.Series(1).IsValueShownAsLabel = False
        Chart1.Series(2).XValueMember = "Name"
        ' Set Y value member(s) from query using column names.
        Chart1.Series(2).YValueMembers = "Fas 3 otur"
        Chart1.Series(2).Name = "Fas 3 otur"
        Chart1.Series(2).IsValueShownAsLabel = False

        Chart1.Series(3).XValueMember = "Name"
        ' Set Y value member(s) from query using column names.
        Chart1.Series(3).YValueMembers = "Fas 1 normal"
        Chart1.Series(3).Name = "Fas 1 normal"
        Chart1.Series(3).IsValueShownAsLabel = True
        Chart1.Series(4).XValueMember = "Name"
        ' Set Y value member(s) from query using column names.
        Chart1.Series(4).YValueMembers = "Fas 2 normal"
        Chart1.Series(4).Name = "Fas 2 normal"
        Chart1.Series(4).IsValueShownAsLabel = False
        Chart1.Series(5).XValueMember = "Name"
        ' Set Y value member(s) from query using column names.
        Chart1.Series(5).YValueMembers = "Fas 3 normal"
        Chart1.Series(5).Name = "Fas 3 normal"
        Chart1.Series(5).IsValueShownAsLabel = False

        Chart1.Series(6).XValueMember = "Name"
        ' Set Y value member(s) from query using column names.
        Chart1.Series(6).YValueMembers = "Fas 1 tur"
        Chart1.Series(6).Name = "Fas 1 tur"
        Chart1.Series(6).IsValueShownAsLabel = False
        Chart1.Series(7).XValueMember = "Name"
        ' Set Y value member(s) from query using column names.
        Chart1.Series(7).YValueMembers = "Fas 2 tur"
        Chart1.Series(7).Name = "Fas 2 tur"
        Chart1.Series(7).IsValueShownAsLabel = False
        Chart1.Series(8).XValueMember = "Name"
        ' Set Y value member(s) from query using column names.
        Chart1.Series(8).YValueMembers = "Fas 3 tur"
        Chart1.Series(8).Name = "Fas 3 tur"
        Chart1.Series(8).IsValueShownAsLabel = False
    End Sub
    ''' <summary>
    ''' Maps slots 1..5 to the recent-file menu items. ShowFileMemory calls it only with 1..5. Any
    ''' other index shows a message box and returns Nothing, so a caller that sets a property on the
    ''' result would throw.
    ''' </summary>
    Public Function GetFilememmoryItem(Index As Integer) As ToolStripItem
        Select Case Index
            Case 1 : Return ToolStripMenuItem5
            Case 2 : Return ToolStripMenuItem6
            Case 3 : Return ToolStripMenuItem7
            Case 4 : Return ToolStripMenuItem8
            Case 5 : Return ToolStripMenuItem9
            Case Else
                MsgBox("Cant find ToolStripMenuItem for value " & Index) : Return Nothing
        End Select
    End Function


    ''' <summary>
    ''' S1 is the ratio of current to load-time client width, and S2 is the same ratio for height.
    ''' PictureBox1 keeps its Left/Top and only scales its size. Label fonts scale by width only.
    ''' Example: a load size of 800x600 resized to 1200x600 gives S1 = 1.5 and S2 = 1, so an 8.25 pt
    ''' font becomes 12.375 pt. The Double products are rounded when assigned to the Integer bounds.
    ''' </summary>
    Private Sub E_KUB_Start_Form_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Dim i As Integer
        If MyFont Is Nothing Then
        Else
            Dim S1 As Double = Me.ClientSize.Width / LabelPlace_x(0)
            Dim S2 As Double = Me.ClientSize.Height / LabelPlace_y(0)
            Dim TheLabel As Label
            Dim TheFont As Double
            TheFont = MyFont.Size * S1
            PictureBox1.Width = BigPic_W * S1
            PictureBox1.Height = BigPic_H * S2

            PictureBox_PF1.Left = PictureBox1.Left + SAPic_X * S1
            PictureBox_PF1.Width = SAPic_W * S1
            PictureBox_PF1.Top = PictureBox1.Top + SAPic_Y * S2
            PictureBox_PF1.Height = SAPic_H * S2

            PictureBox_Auction.Left = PictureBox1.Left + DAPic_X * S1
            PictureBox_Auction.Width = DAPic_W * S1
            PictureBox_Auction.Top = PictureBox1.Top + DAPic_Y * S2
            PictureBox_Auction.Height = DAPic_H * S2

            Chart1.Left = PictureBox1.Left + XAPic_X * S1
            Chart1.Width = XAPic_W * S1
            Chart1.Top = PictureBox1.Top + XAPic_Y * S2
            Chart1.Height = XAPic_H * S2


            ' A zero client width gives S1 = 0 and therefore a font size of 0, which
            ' SetLabelInFront ignores. The labels keep their last position and font in that case.
            For i = 1 To 11
                TheLabel = LabelInFront(i)
                Call SetLabelInFront(i, LabelPlace_x(i) * S1, LabelPlace_y(i) * S2, TheFont)
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Builds a new Microsoft Sans Serif font of the given size and applies position and font to
    ''' the label chosen by Index. Left and Top are rounded into the Integer properties. A size of
    ''' zero or less does nothing, because the Font constructor rejects non-positive sizes.
    ''' </summary>
    Sub SetLabelInFront(ByVal Index As Integer, ByVal Left As Double, ByVal Top As Double, Size As Double)
        Dim Fnt As Font
        Dim Ex As Exception
        Try
            If Size <= 0 Then
            Else
                Fnt = New System.Drawing.Font("Microsoft Sans Serif", Size)
                Select Case Index
                    Case 1
                        Label1.Left = Left
                        Label1.Top = Top
                        Label1.Font = Fnt
                    Case 2
                        Label2.Left = Left
                        Label2.Top = Top
                        Label2.Font = Fnt
                    Case 3
                        Label3.Left = Left
                        Label3.Top = Top
                        Label3.Font = Fnt
                    Case 4
                        Label4.Left = Left
                        Label4.Top = Top
                        Label4.Font = Fnt
                    Case 5
                        Label5.Left = Left
                        Label5.Top = Top
                        Label5.Font = Fnt
                    Case 6
                        Label6.Left = Left
                        Label6.Top = Top
                        Label6.Font = Fnt
                    Case 7
                        Label7.Left = Left
                        Label7.Top = Top
                        Label7.Font = Fnt
                    Case 8
                        Label8.Left = Left
                        Label8.Top = Top
                        Label8.Font = Fnt
                    Case 9
                        Label9.Left = Left
                        Label9.Top = Top
                        Label9.Font = Fnt
                    Case 10
                        Label10.Left = Left
                        Label10.Top = Top
                        Label10.Font = Fnt
                    Case 11
                        Label11.Left = Left
                        Label11.Top = Top
                        Label11.Font = Fnt
                End Select
                ' An index outside 1..11 has no label, so the new font is disposed at once.
                ' Otherwise the previous scaled font is disposed only after the label holds the
                ' new one, so a label never points at a disposed font.
                If LabelInFront(Index) Is Nothing Then
                    Fnt.Dispose()
                Else
                    ' The label's original designer font is not stored in ScaledFonts, so the
                    ' first scaling leaves it undisposed.
                    If ScaledFonts(Index) IsNot Nothing Then ScaledFonts(Index).Dispose()
                    ScaledFonts(Index) = Fnt
                End If
            End If

        Catch Ex
            ' Any exception while creating or applying the font shows this generic message and is
            ' otherwise swallowed.
            MsgBox("Error in SetLabelInFront")
        End Try
    End Sub

    ''' <summary>
    ''' Maps 1..11 to Label1..Label11 and returns Nothing for any other index. SetLabelInFront
    ''' relies on that Nothing to decide whether to keep or dispose its font.
    ''' </summary>
    Public Function LabelInFront(ByVal Index As Integer) As Label
        Select Case Index
            Case 1 : Return Label1
            Case 2 : Return Label2
            Case 3 : Return Label3
            Case 4 : Return Label4
            Case 5 : Return Label5
            Case 6 : Return Label6
            Case 7 : Return Label7
            Case 8 : Return Label8
            Case 9 : Return Label9
            Case 10 : Return Label10
            Case 11 : Return Label11
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Menu handlers like this one open forms non-modally through their default instances. The
    ''' start form stays usable, and when focus comes back its Activated handler redraws the charts.
    ''' </summary>
    Private Sub FastighetsinformationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FastighetsinformationToolStripMenuItem.Click
        Info_Form2.Show()
    End Sub

    Private Sub KlimatToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KlimatToolStripMenuItem.Click
        Climate_Form.Show()
    End Sub

    Private Sub ByggnadensGeometriToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ByggnadensGeometriToolStripMenuItem.Click
        Geometri_Form.Show()
    End Sub

    Private Sub InnomhusTemperaturerToolStripMenuItem_Click(sender As Object, e As EventArgs)
        HVAC_Form.Show()
    End Sub

    Private Sub UvärdenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UvärdenToolStripMenuItem.Click
        UVal_2_Form2.Show()
    End Sub

    Private Sub MaskinparkToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MaskinparkToolStripMenuItem.Click
        MashinePark_Form.Show()
    End Sub

    Private Sub SchemaFörTorkmaskinerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SchemaFörTorkmaskinerToolStripMenuItem.Click
        Schedule_Basic.Show()
    End Sub

    Private Sub FuktgenereringToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FuktgenereringToolStripMenuItem.Click
        FuktNivåer2_Form.Show()
    End Sub

    Private Sub LäckageareorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LäckageareorToolStripMenuItem.Click
        Läckage_Form.Show()
    End Sub

    Private Sub EnergiförbrukningToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnergiförbrukningToolStripMenuItem.Click
        Effekt_Form.Show()
    End Sub

    Private Sub KlimatpåverkanAsTorkutrustningToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KlimatpåverkanAsTorkutrustningToolStripMenuItem.Click
        Effekt_Klimat_Form.Show()
    End Sub

    Private Sub FörlusterTotaltToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FörlusterTotaltToolStripMenuItem.Click
        FörlusterTotalt_Form.Show()
    End Sub

    Private Sub FörlusterUppdelatToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FörlusterUppdelatToolStripMenuItem.Click
        Förluster_Form.Show()
    End Sub
    Private Sub FuktToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles FuktToolStripMenuItem1.Click
        RF_NIVÅ_Form.Show()
    End Sub
    Private Sub VentilationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VentilationToolStripMenuItem.Click
        CalcVentilation_Form.Show()
    End Sub

    Private Sub VärdenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VärdenToolStripMenuItem.Click
        Check_Form.Show()
    End Sub

    Private Sub SkapaRapportToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SkapaRapportToolStripMenuItem1.Click
        Rapport_Form.Show()
    End Sub

    ''' <summary>
    ''' PictureBox_Auction serves as a busy indicator, and DoEvents paints it before the dialog
    ''' blocks. The chosen path goes into ALT(1).FileName before readdata, DealFileMemmory and
    ''' ShowFileMemory("File") run. CalcAll and DrawActStatus run even after Cancel, recalculating
    ''' whatever project is loaded.
    ''' </summary>
    Private Sub HämtaProjektToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HämtaProjektToolStripMenuItem.Click
        PictureBox_Auction.Visible = True
        My.Application.DoEvents()
        Dim OpenFileDialog1 As New OpenFileDialog

        OpenFileDialog1.Title = "Open File Dialog"
        ' The initial folder comes from the current project's full file name.
        OpenFileDialog1.InitialDirectory = ALT(1).FileName
        OpenFileDialog1.Filter = "E-KUB files (*.kub)|*.kub|All files (*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.RestoreDirectory = True
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ALT(1).FileName = OpenFileDialog1.FileName
            Call readdata()
            Call DealFileMemmory(ALT(1).FileName, "Select file")
            Call ShowFileMemory("File")
        End If
        OpenFileDialog1.Dispose()
        Call ALT(1).CalcAll()
        PictureBox_Auction.Visible = False
        Call DrawActStatus()
        My.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Loads StandardDataFilNamn without a dialog. The busy indicator is hidden before the
    ''' recalculation here, whereas Hämta projekt hides it only after CalcAll.
    ''' </summary>
    Private Sub HämtaStdandardprojektToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HämtaStdandardprojektToolStripMenuItem.Click
        PictureBox_Auction.Visible = True
        My.Application.DoEvents()

        ALT(1).FileName = StandardDataFilNamn
        Call readdata()

        Call DealFileMemmory(ALT(1).FileName, "Select StandardDataFilNamn")
        PictureBox_Auction.Visible = False
        ' As Hämta projekt: the title and recent list show the file, then CalcAll.
        Call ShowFileMemory("File")
        Call ALT(1).CalcAll()
        Call DrawActStatus()
        My.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' A direct save happens only when FileMemmoryFull has more than one element and its slot 1
    ''' file exists; slot 1 is then written with SaveProject(False, False, ""). Otherwise Save As
    ''' takes over, and since that handler hides the busy indicator itself, this handler exits
    ''' immediately.
    ''' </summary>
    Private Sub SparaProjektToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SparaProjektToolStripMenuItem.Click
        PictureBox_Auction.Visible = True
        My.Application.DoEvents()

        If FileMemmoryFull.Count > 1 Then
            If File.Exists(FileMemmoryFull(1)) Then
                ALT(1).FileName = FileMemmoryFull(1)
                Call SaveProject(False, False, "")
            Else
                Call SparaProjektSomToolStripMenuItem_Click(sender, e)
                Exit Sub
            End If
        Else
            Call SparaProjektSomToolStripMenuItem_Click(sender, e)
            Exit Sub
        End If
        ' The recent list is updated only on the direct-save path. The Save As path updates it
        ' inside its own handler.
        Call DealFileMemmory(ALT(1).FileName, StandardDataFilNamn)
        PictureBox_Auction.Visible = False
        My.Application.DoEvents()

    End Sub
    ''' <summary>
    ''' The dialog starts in the current project's location. Only OK changes ALT(1).FileName, saves
    ''' with SaveProject(True, False, "") and records the path in the recent list; Cancel just hides
    ''' the busy indicator.
    ''' </summary>
    Private Sub SparaProjektSomToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SparaProjektSomToolStripMenuItem.Click
        Dim SaveFileDialog1 As New SaveFileDialog
        PictureBox_Auction.Visible = True
        My.Application.DoEvents()
        SaveFileDialog1.Title = "Open File Dialog"
        SaveFileDialog1.InitialDirectory = ALT(1).FileName
        SaveFileDialog1.Filter = "E-KUB files (*.kub)|*.kub|All files (*.*)|*.*"
        SaveFileDialog1.FilterIndex = 1
        SaveFileDialog1.RestoreDirectory = True
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ALT(1).FileName = SaveFileDialog1.FileName
            Call SaveProject(True, False, "")
            Call DealFileMemmory(ALT(1).FileName, "Select file")
        End If
        SaveFileDialog1.Dispose()
        PictureBox_Auction.Visible = False
        My.Application.DoEvents()
    End Sub

    Private Sub InställningarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InställningarToolStripMenuItem.Click
        SettingsForm.Show()
    End Sub

    ''' <summary>
    ''' MsgBox returns the pressed button as a number compared with vbYes. Any other answer leaves
    ''' the program running with nothing saved.
    ''' </summary>
    Private Sub AvslutaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AvslutaToolStripMenuItem.Click
        Dim ok As Integer
        ok = MsgBox("Vill du avsluta?", MsgBoxStyle.YesNo, "AVSLUTA")
        ' End stops the process immediately. FormClosed is not raised, so SaveIni is called here
        ' first.
        If ok = vbYes Then
            Call SaveIni()
            End
        End If
    End Sub


    ''' <summary>
    ''' Makes two passes over the months that fall within SCHEDULE.Diagram.Start..Stopp. The first
    ''' pass finds the largest monthly sum of all six energy fields, using Annat_värme as a
    ''' temporary total. The second pass divides each field by the chosen factor and adds a row. Six
    ''' series must already exist, and they are bound in reverse column order.
    ''' </summary>
    Public Sub Drawx(Chart1 As DataVisualization.Charting.Chart)
        Dim El_drift, El_Värme, Fjärrvärme, Olja, Gas, Annat_värme As Double
        Dim DrawFaktor As Integer
        Dim str As String
        Dim MaxVärde As Double = 0
        Dim nMonth As Integer
        Dim DT As New DataTable
        DT.Columns.Add("Name", GetType(System.String))
        DT.Columns.Add("El drift", GetType(System.Int32))
        DT.Columns.Add("El värme", GetType(System.Int32))
        DT.Columns.Add("Fjärrvärme", GetType(System.Int32))
        DT.Columns.Add("Olja", GetType(System.Int32))
        DT.Columns.Add("Gas", GetType(System.Int32))
        DT.Columns.Add("Annat värme", GetType(System.Int32))


        For Year As Integer = 1 To ALT(1).SCHEDULE.NrOfYear
            For iMonth As Integer = 1 To 12 'Each month
                nMonth = (Year - 1) * 12 + iMonth
                If nMonth >= ALT(1).SCHEDULE.Diagram.Start And nMonth <= ALT(1).SCHEDULE.Diagram.Stopp Then
                    Annat_värme = ALT(1).MASHINEPARK.Result(0).Månadvärden(nMonth).DriftPower_eletric
                    Annat_värme += ALT(1).MASHINEPARK.Result(0).Månadvärden(nMonth).VärmePower_eletric
                    Annat_värme += ALT(1).MASHINEPARK.Result(0).Månadvärden(nMonth).VärmePower_districtheat
                    Annat_värme += ALT(1).MASHINEPARK.Result(0).Månadvärden(nMonth).VärmePower_oil
                    Annat_värme += ALT(1).MASHINEPARK.Result(0).Månadvärden(nMonth).VärmePower_gas
                    Annat_värme += ALT(1).MASHINEPARK.Result(0).Månadvärden(nMonth).VärmePower_other
                    If Annat_värme > MaxVärde Then MaxVärde = Annat_värme
                End If
            Next iMonth
        Next Year

        ' A peak above 100000 switches the axis to MWh by dividing by 1000. For example, a peak of
        ' 250000 gives factor 1000, and a month value of 12345 becomes 12.345, which the Int32
        ' column stores as a whole number. At or below the threshold values stay in kWh.
        If MaxVärde > 100000 Then
            DrawFaktor = 1000
            str = "Energi [MWh]"
        Else
            DrawFaktor = 1
            str = "Energi [kWh]"
        End If
        For Year As Integer = 1 To ALT(1).SCHEDULE.NrOfYear
            For iMonth As Integer = 1 To 12 'Each month
                nMonth = (Year - 1) * 12 + iMonth
                If nMonth >= ALT(1).SCHEDULE.Diagram.Start And nMonth <= ALT(1).SCHEDULE.Diagram.Stopp Then
                    El_drift = ALT(1).MASHINEPARK.Result(0).Månadvärden(nMonth).DriftPower_eletric / DrawFaktor
                    El_Värme = ALT(1).MASHINEPARK.Result(0).Månadvärden(nMonth).VärmePower_eletric / DrawFaktor
                    Fjärrvärme = ALT(1).MASHINEPARK.Result(0).Månadvärden(nMonth).VärmePower_districtheat / DrawFaktor
                    Olja = ALT(1).MASHINEPARK.Result(0).Månadvärden(nMonth).VärmePower_oil / DrawFaktor
                    Gas = ALT(1).MASHINEPARK.Result(0).Månadvärden(nMonth).VärmePower_gas / DrawFaktor
                    ' Annat_värme is reassigned here to VärmePower_other alone. The running total
                    ' from the first pass is not carried into the rows.
                    Annat_värme = ALT(1).MASHINEPARK.Result(0).Månadvärden(nMonth).VärmePower_other / DrawFaktor


                    Dim MonthName As String = ALT(1).SCHEDULE.MV(nMonth).Display_Name_Short
                    DT.Rows.Add(MonthName, El_drift, El_Värme, Fjärrvärme, Olja, Gas, Annat_värme)
                End If
            Next iMonth
        Next Year
        Chart1.DataSource = DT
        Chart1.Series(0).XValueMember = "Name"
        ' otherd y value member(s) from query using column names.
        Chart1.Series(0).YValueMembers = "Annat värme"
        Chart1.Series(0).Name = "Annat värme"
        Chart1.Series(0).IsValueShownAsLabel = False
        Chart1.Series(1).XValueMember = "Name"
        ' otherd y value member(s) from query using column names.
        Chart1.Series(1).YValueMembers = "Gas"
        Chart1.Series(1).Name = "Gas"
        Chart1.Series(1).IsValueShownAsLabel = False
        Chart1.Series(2).XValueMember = "Name"
        ' otherd y value member(s) from query using column names.
        Chart1.Series(2).YValueMembers = "Olja"
        Chart1.Series(2).Name = "Olja"
        Chart1.Series(2).IsValueShownAsLabel = False
        Chart1.Series(3).XValueMember = "Name"
        ' otherd y value member(s) from query using column names.
        Chart1.Series(3).YValueMembers = "Fjärrvärme"
        Chart1.Series(3).Name = "Fjärrvärme"
        Chart1.Series(3).IsValueShownAsLabel = False
        Chart1.Series(4).XValueMember = "Name"
        ' otherd y value member(s) from query using column names.
        Chart1.Series(4).YValueMembers = "El värme"
        Chart1.Series(4).Name = "El värme"
        Chart1.Series(4).IsValueShownAsLabel = False
        Chart1.Series(5).XValueMember = "Name"
        ' otherd y value member(s) from query using column names.
        Chart1.Series(5).YValueMembers = "El drift"
        Chart1.Series(5).Name = "El drift"
        Chart1.Series(5).IsValueShownAsLabel = False


        Chart1.ChartAreas(0).AxisX.Title = "projektid"
        Chart1.ChartAreas(0).AxisY.Title = str
    End Sub
    ''' <summary>
    ''' Uses the same month window and column layout as Drawx. Each energy field is multiplied by
    ''' its factor from MASHINEPARK, with El drift and El värme sharing KlimatPåverkan__El. No unit
    ''' rescaling is applied, and the Y axis is titled in kgCO₂e. Six series must exist on the
    ''' target chart.
    ''' </summary>
    Public Sub Drawxk(Chart1 As DataVisualization.Charting.Chart)
        Dim El_drift, El_Värme, Fjärrvärme, Olja, Gas, Annat_värme As Double
        Dim Start, Stopp As Integer
        Dim nMonth As Integer
        Dim DT As New DataTable
        DT.Columns.Add("Name", GetType(System.String))
        DT.Columns.Add("El drift", GetType(System.Int32))
        DT.Columns.Add("El värme", GetType(System.Int32))
        DT.Columns.Add("Fjärrvärme", GetType(System.Int32))
        DT.Columns.Add("Olja", GetType(System.Int32))
        DT.Columns.Add("Gas", GetType(System.Int32))
        DT.Columns.Add("Annat värme", GetType(System.Int32))
        Start = ALT(1).SCHEDULE.Diagram.Start
        Stopp = ALT(1).SCHEDULE.Diagram.Stopp
        For Year As Integer = 1 To ALT(1).SCHEDULE.NrOfYear
            For iMonth As Integer = 1 To 12 'Each month
                nMonth = (Year - 1) * 12 + iMonth
                If nMonth >= ALT(1).SCHEDULE.Diagram.Start And nMonth <= ALT(1).SCHEDULE.Diagram.Stopp Then
                    El_drift = ALT(1).MASHINEPARK.Result(0).Månadvärden(nMonth).DriftPower_eletric
                    El_Värme = ALT(1).MASHINEPARK.Result(0).Månadvärden(nMonth).VärmePower_eletric
                    Fjärrvärme = ALT(1).MASHINEPARK.Result(0).Månadvärden(nMonth).VärmePower_districtheat
                    Olja = ALT(1).MASHINEPARK.Result(0).Månadvärden(nMonth).VärmePower_oil
                    Gas = ALT(1).MASHINEPARK.Result(0).Månadvärden(nMonth).VärmePower_gas
                    Annat_värme = ALT(1).MASHINEPARK.Result(0).Månadvärden(nMonth).VärmePower_other
                    El_drift *= ALT(1).MASHINEPARK.KlimatPåverkan__El
                    El_Värme *= ALT(1).MASHINEPARK.KlimatPåverkan__El
                    Fjärrvärme *= ALT(1).MASHINEPARK.KlimatPåverkan__Fjärrvärme
                    Olja *= ALT(1).MASHINEPARK.KlimatPåverkan__Olja
                    Gas *= ALT(1).MASHINEPARK.KlimatPåverkan__Gas
                    Annat_värme *= ALT(1).MASHINEPARK.KlimatPåverkan__Annat


                    Dim MonthName As String = ALT(1).SCHEDULE.MV(nMonth).Display_Name_Short
                    DT.Rows.Add(MonthName, El_drift, El_Värme, Fjärrvärme, Olja, Gas, Annat_värme)
                End If
            Next iMonth
        Next Year
        Chart1.DataSource = DT
        Chart1.Series(0).XValueMember = "Name"
        ' otherd y value member(s) from query using column names.
        Chart1.Series(0).YValueMembers = "Annat värme"
        Chart1.Series(0).Name = "Annat värme"
        Chart1.Series(0).IsValueShownAsLabel = False
        Chart1.Series(1).XValueMember = "Name"
        ' otherd y value member(s) from query using column names.
        Chart1.Series(1).YValueMembers = "Gas"
        Chart1.Series(1).Name = "Gas"
        Chart1.Series(1).IsValueShownAsLabel = False
        Chart1.Series(2).XValueMember = "Name"
        ' otherd y value member(s) from query using column names.
        Chart1.Series(2).YValueMembers = "Olja"
        Chart1.Series(2).Name = "Olja"
        Chart1.Series(2).IsValueShownAsLabel = False
        Chart1.Series(3).XValueMember = "Name"
        ' otherd y value member(s) from query using column names.
        Chart1.Series(3).YValueMembers = "Fjärrvärme"
        Chart1.Series(3).Name = "Fjärrvärme"
        Chart1.Series(3).IsValueShownAsLabel = False
        Chart1.Series(4).XValueMember = "Name"
        ' otherd y value member(s) from query using column names.
        Chart1.Series(4).YValueMembers = "El värme"
        Chart1.Series(4).Name = "El värme"
        Chart1.Series(4).IsValueShownAsLabel = False
        Chart1.Series(5).XValueMember = "Name"
        ' otherd y value member(s) from query using column names.
        Chart1.Series(5).YValueMembers = "El drift"
        Chart1.Series(5).Name = "El drift"
        Chart1.Series(5).IsValueShownAsLabel = False


        Chart1.ChartAreas(0).AxisX.Title = "projektid"
        Chart1.ChartAreas(0).AxisY.Title = "Klimatpåverkan [kgCO₂e]"
    End Sub

    ''' <summary>
    ''' Each recent-file item copies its slot path into ALT(1).FileName before DealFileMemmory runs,
    ''' so any change that call makes to the FileMemmoryFull slots does not alter which file
    ''' readdata loads. These handlers call neither CalcAll nor ShowFileMemory.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        ALT(1).FileName = FileMemmoryFull(1)
        Call DealFileMemmory(ALT(1).FileName, "Select file")
        Call readdata()
        Call DrawActStatus()
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        ALT(1).FileName = FileMemmoryFull(2)
        Call DealFileMemmory(ALT(1).FileName, "Select file")
        Call readdata()
        Call DrawActStatus()
    End Sub

    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        ALT(1).FileName = FileMemmoryFull(3)
        Call DealFileMemmory(ALT(1).FileName, "Select file")
        Call readdata()
        Call DrawActStatus()
    End Sub

    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click
        ALT(1).FileName = FileMemmoryFull(4)
        Call DealFileMemmory(ALT(1).FileName, "Select file")
        Call readdata()
        Call DrawActStatus()
    End Sub

    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click
        ALT(1).FileName = FileMemmoryFull(5)
        Call DealFileMemmory(ALT(1).FileName, "Select file")
        Call readdata()
        Call DrawActStatus()
    End Sub
    ''' <summary>
    ''' Hovering or moving over a recent item rebuilds its tooltip from the slot's full path and
    ''' date. CDate throws if that slot's date text cannot be converted.
    ''' </summary>
    Private Sub ToolStripMenuItem5_MouseHover(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.MouseHover
        ToolStripMenuItem5.ToolTipText = FileMemmoryFull(1) & vbCrLf & "Created " & CDate(FileMemmoryDate(1))
    End Sub
    Private Sub ToolStripMenuItem6_MouseHover(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.MouseHover
        ToolStripMenuItem6.ToolTipText = FileMemmoryFull(2) & vbCrLf & "Created " & CDate(FileMemmoryDate(2))
    End Sub
    Private Sub ToolStripMenuItem7_MouseHover(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.MouseHover
        ToolStripMenuItem7.ToolTipText = FileMemmoryFull(3) & vbCrLf & "Created " & CDate(FileMemmoryDate(3))
    End Sub
    Private Sub ToolStripMenuItem8_MouseHover(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.MouseHover
        ToolStripMenuItem8.ToolTipText = FileMemmoryFull(4) & vbCrLf & "Created " & CDate(FileMemmoryDate(4))
    End Sub
    Private Sub ToolStripMenuItem9_MouseHover(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.MouseHover
        ToolStripMenuItem9.ToolTipText = FileMemmoryFull(5) & vbCrLf & "Created " & CDate(FileMemmoryDate(5))
    End Sub
    Private Sub ToolStripMenuItem5_MouseMove(sender As Object, e As MouseEventArgs) Handles ToolStripMenuItem5.MouseMove
        ToolStripMenuItem5.ToolTipText = FileMemmoryFull(1) & vbCrLf & "Created " & CDate(FileMemmoryDate(1))
    End Sub
    Private Sub ToolStripMenuItem6_MouseMove(sender As Object, e As MouseEventArgs) Handles ToolStripMenuItem6.MouseMove
        ToolStripMenuItem6.ToolTipText = FileMemmoryFull(2) & vbCrLf & "Created " & CDate(FileMemmoryDate(2))
    End Sub
    Private Sub ToolStripMenuItem7_MouseMove(sender As Object, e As MouseEventArgs) Handles ToolStripMenuItem7.MouseMove
        ToolStripMenuItem7.ToolTipText = FileMemmoryFull(3) & vbCrLf & "Created " & CDate(FileMemmoryDate(3))
    End Sub
    Private Sub ToolStripMenuItem8_MouseMove(sender As Object, e As MouseEventArgs) Handles ToolStripMenuItem8.MouseMove
        ToolStripMenuItem8.ToolTipText = FileMemmoryFull(4) & vbCrLf & "Created " & CDate(FileMemmoryDate(4))
    End Sub
    Private Sub ToolStripMenuItem9_MouseMove(sender As Object, e As MouseEventArgs) Handles ToolStripMenuItem9.MouseMove
        ToolStripMenuItem9.ToolTipText = FileMemmoryFull(5) & vbCrLf & "Created " & CDate(FileMemmoryDate(5))
    End Sub

    ''' <summary>
    ''' After ClearData, this handler reruns the whole Load sequence, which calls Init and
    ''' ShowFileMemory(FileComunication) again. That ShowFileMemory call replaces the title set just
    ''' above unless FileComunication is "File".
    ''' </summary>
    Private Sub NyttProjektToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles NyttProjektToolStripMenuItem1.Click
        ALT(1).ClearData()
        Me.Text = "E-KUB Nytt projekt"
        Call E_KUB_Start_Form_Load(sender, e)
        Call DrawActStatus()
    End Sub

    ''' <summary>
    ''' "E-KUB " is added only when the version text does not already start with it. With the text
    ''' set in Load it does start with it, so the label receives that text unchanged.
    ''' </summary>
    Private Sub OmEKUBToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Om_EKUB_ToolStripMenuItem.Click
        AboutForm.Show()
        AboutForm.Label2.Text = If(ToolStripTextBox2.Text.StartsWith("E-KUB"), "", "E-KUB ") & ToolStripTextBox2.Text
    End Sub

    Private Sub Test_X_Button_Click(sender As Object, e As EventArgs)
        Fuktinnehållivägg_Form.Show()
    End Sub

    ''' <summary>
    ''' Mode 2 is assigned before Show so the value is in place when the form is shown. The form
    ''' opens only when ALT(1).UppvärmningBehövs is True; otherwise a message box appears.
    ''' </summary>
    Private Sub EnergibehovFörUppvärmningUtanTorkutrustningToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnergibehovFörUppvärmningUtanTorkutrustningToolStripMenuItem.Click
        If ALT(1).UppvärmningBehövs Then
            Energibehov_Form_2.Mode = 2
            Energibehov_Form_2.Show()
        Else
            MsgBox("Byggnaden värms helt av torkutrustningen!")
        End If
    End Sub

    Private Sub EnergibehovToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnergibehovToolStripMenuItem.Click
        Energibehov_Form.Mode = 1
        Energibehov_Form.Show()
    End Sub

    ''' <summary>
    ''' SendKeys delivers "^C" to the control that currently has focus, where ^ stands for the Ctrl
    ''' key.
    ''' </summary>
    Private Sub KopieraToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KopieraToolStripMenuItem.Click
        SendKeys.Send("^C")
    End Sub

    Private Sub TestToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ALT(1).Itteration()
    End Sub
    ''' <summary>
    ''' The busy indicator is shown and the chart hidden, and DoEvents paints that state before
    ''' Itteration runs synchronously on the UI thread. The form stays unresponsive until
    ''' DrawLinesEnergi finishes and the chart is made visible again.
    ''' </summary>
    Private Sub ResulterandeInomhustemperaturToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResulterandeInomhustemperaturToolStripMenuItem.Click
        Inomhustemp.PictureBox_Auction.Visible = True
        Inomhustemp.Chart1.Visible = False
        Inomhustemp.Show()
        System.Windows.Forms.Application.DoEvents()
        ALT(1).Itteration()
        Inomhustemp.DrawLinesEnergi()
        Inomhustemp.PictureBox_Auction.Visible = False
        Inomhustemp.Chart1.Visible = True
    End Sub
    ''' <summary>
    ''' Clicking a label opens the same form as the matching menu item.
    ''' </summary>
    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        Info_Form2.Show()
    End Sub
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        Climate_Form.Show()
    End Sub
    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click
        Schedule_Basic.Show()
    End Sub
    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        Geometri_Form.Show()
    End Sub
    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        UVal_2_Form2.Show()
    End Sub
    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click
        FuktNivåer2_Form.Show()
    End Sub
    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click
        Läckage_Form.Show()
    End Sub

    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click
        MashinePark_Form.Show()
    End Sub

    ''' <summary>
    ''' Hides Chart1 while CalcAll and the redraw run, then shows it and processes paint messages so
    ''' the new values appear at once.
    ''' </summary>
    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click
        Chart1.Visible = False
        ALT(1).CalcAll()
        Call Draw_Energyuse(Chart1, 1)
        Chart1.Visible = True
        System.Windows.Forms.Application.DoEvents()

    End Sub

    Private Sub LuftläkageIByggnadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LuftläkageIByggnadToolStripMenuItem.Click
        FlowBalance_Form.Show()
    End Sub

    ''' <summary>
    ''' These handlers only open their forms and do not recalculate. Each form works from whatever
    ''' state ALT(1) holds at that moment.
    ''' </summary>
    Private Sub VärdenISiffrorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VärdenISiffrorToolStripMenuItem.Click
        Check_Form_2.Show()
    End Sub

    Private Sub FukttillskottToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FukttillskottToolStripMenuItem.Click
        Fukttillskott.Show()
    End Sub

    Private Sub UftflödenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UftflödenToolStripMenuItem.Click
        Diagram_AirFlowSum_Form.Show()
    End Sub
    Private Sub TabellAreorOchFuktToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TabellAreorOchFuktToolStripMenuItem.Click
        FuktCheck.Show()
    End Sub

    Private Sub RäknaOmFukttalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RäknaOmFukttalToolStripMenuItem.Click
        FuktBeräkningar_Form.Show()
    End Sub

    ''' <summary>
    ''' Shown non-modally like the other calculation forms, so the start form redraws on its next
    ''' activation.
    ''' </summary>
    Private Sub RäknaMedFuktbalansToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RäknaMedFuktbalansToolStripMenuItem.Click
        Fuktbalans_Form.Show()
    End Sub

End Class
