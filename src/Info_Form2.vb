' Edits the project information held in ALT(1) and lets the user pick a climate site through a
' working climate object, MyCLIMATE, that CopyOf fills from CLIMATE when the form loads. At load
' time, the climate data set directories found under MyProgramArea\Klimat fill FileType_ComboBox.
' Choosing a set lists its .csv files as sites, and confirming a site loads it into MyCLIMATE
' only. Button_OK copies the text boxes into ALT(1), copies site and file to CLIMATE only when
' they changed, and then runs ALT(1).CalcAll. Save and Load move the same fields through an
' Information_Class block without touching ALT(1) or CLIMATE.
Option Explicit On
Imports System.IO

Public Class Info_Form2
    ''' <summary>
    ''' Index into Site_ListBox, and therefore into HoleName and SiteList, of the chosen site. It is
    ''' -1 while nothing is chosen.
    ''' </summary>
    Public SelectedSite As Integer
    ''' <summary>
    ''' Maps a FileType_ComboBox index to a directory name. Only existing directories are added, so
    ''' this index can differ from the NameToList index.
    ''' </summary>
    Dim AreaName(25) As String
    ''' <summary>
    ''' Site choices are loaded here, not into CLIMATE. Button_OK compares this object against
    ''' CLIMATE to decide whether to reload.
    ''' </summary>
    Public MyCLIMATE As New ClimateFile_Class
    ''' <summary>
    ''' Full path of each .csv file, stored at the same index as its entry in Site_ListBox.
    ''' </summary>
    Dim HoleName(9999) As String
    Public SiteList(9999) As String
    ''' <summary>
    ''' Display names and directory names for the same data set share an index. Load fills entries 0
    ''' to 20.
    ''' </summary>
    Public NameToList(25) As String
    Public DirectoryNameToList(25) As String

    Private Sub Info_Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Counter As Integer
        Dim i As Integer
        MyCLIMATE.CopyOf(CLIMATE)


        NameToList(0) = "Sveby filer för typiskt år 1980-2010"
        DirectoryNameToList(0) = "SvebyTyp_1981_2010"
        '
        NameToList(1) = "Sveby filer för typiskt år 1991-2020"
        DirectoryNameToList(1) = "SvebyTyp_1991_2020"
        '
        NameToList(2) = "Sveby filer för typiskt år 2001-2030"
        DirectoryNameToList(2) = "SvebyTyp_2001_2030"
        '
        NameToList(3) = "Sveby filer för typiskt år 2011-2040"
        DirectoryNameToList(3) = "SvebyTyp_2011_2040"
        '
        NameToList(4) = "Sveby filer för typiskt år 2021-2050"
        DirectoryNameToList(4) = "SvebyTyp_2021_2050"
        '
        For i = 15 To 30
            ' Maps i = 15..30 onto slots 5..20, right after the five typical-year sets. For
            ' example, i = 16 gives slot 6, with the name "Sveby filer för år 2016" and the
            ' directory "Sveby_2016".
            Counter = i - 10
            NameToList(Counter) = "Sveby filer för år 20" & i
            DirectoryNameToList(Counter) = "Sveby_20" & i
        Next
        '


        FileType_ComboBox.Items.Clear()
        ' Vilka klimatdata finns?

        Counter = 0
        ' Probes all 21 filled slots. If only slots 1 and 6 exist on disk, AreaName(0) becomes
        ' "SvebyTyp_1991_2020" and AreaName(1) becomes "Sveby_2016", with combo indices 0 and 1.
        For i = 0 To 20

            If Directory.Exists(MyProgramArea & "\Klimat\" & DirectoryNameToList(i)) Then

                AreaName(Counter) = DirectoryNameToList(i)
                FileType_ComboBox.Items.Add(NameToList(i))
                Counter += 1
            End If
        Next
        ' Är det klart?
        If FileType_ComboBox.Items.Count = 0 Then ' Nej
            ' With no data set installed the form closes at once, and the rest of the setup is
            ' skipped.
            MsgBox("Det finns inga klimatfiler installerade!")
            Me.Close()
            Exit Sub
        ElseIf FileType_ComboBox.Items.Count = 1 Then ' Ja, men det finns bara en variant, så gör inget
            FileType_ComboBox.Visible = False
            TypeOfData_Label.Visible = True
            TypeOfData_Label.Text = CStr(FileType_ComboBox.Items.Item(0))
            ' Setting SelectedIndex fires FileType_ComboBox_SelectedIndexChanged, which fills the
            ' site list even though the combo is hidden.
            FileType_ComboBox.SelectedIndex = 0
        Else ' Ja, flera varianter, låt användaren välja
            FileType_ComboBox.Visible = True
            TypeOfData_Label.Visible = False
            FileType_ComboBox.SelectedIndex = 0
        End If



        ' The site panel is placed over the form here and is shown later by Button1.
        SiteFiles_Panel.Left = 243
        SiteFiles_Panel.Top = 89
        TextBox_ProjektArea.Text = ALT(1).ProjectArea
        TextBox_Fastighet.Text = ALT(1).Fastighet
        TextBox_Fastighetsägare.Text = ALT(1).Fastighetsägare
        TextBox_Konsulter.Text = ALT(1).Konsulter
        TextBox_Projektbeskrivning.Text = ALT(1).Projektbeskrivning

        TextBox_Ort.Text = CLIMATE.Site
        TextBox_Klimatfil.Text = CLIMATE.Klimatfil

        TextBox_PlaneradV.Text = ALT(1).PlaneradeVerksamhet

        Bildval_ComboBox.Items.Clear()
        Bildval_ComboBox.Items.Add("Inga bilder")
        Bildval_ComboBox.Items.Add("1 bild")
        Bildval_ComboBox.Items.Add("2 bilder")
        ' Fires Bildval_ComboBox_SelectedIndexChanged, which shows or hides the picture controls.
        ' AntalBilder must be 0, 1 or 2, because any other value is outside the three items and
        ' the ComboBox throws.
        Bildval_ComboBox.SelectedIndex = ALT(1).AntalBilder

        TextBox_TotScale.Text = CStr(ALT(1).TotScale)

        Bild1_Länkadress_TextBox.Text = ALT(1).Bild_1
        TextBox_Bild_1_BT.Text = ALT(1).Bild_1_BT

        Bild2_Länkadress_TextBox.Text = ALT(1).Bild_2
        TextBox_Bild_2_BT.Text = ALT(1).Bild_2_BT

        Bild1_Länkadress_TextBox.Text = ALT(1).Bild_1
        Bild2_Länkadress_TextBox.Text = ALT(1).Bild_2

        ' Se om det finns bilder att läsa in
        Try
            ' The image is only loaded when the path exists, so an empty or stale path leaves the
            ' PictureBox empty without a message. Only an unreadable file clears the path.
            If File.Exists(Bild1_Länkadress_TextBox.Text) Then PictureBox1.Image = Image.FromFile(Bild1_Länkadress_TextBox.Text)
        Catch ex As Exception
            MsgBox("Bilden " & Bild1_Länkadress_TextBox.Text & " gick inte att läsa in!")
            Bild1_Länkadress_TextBox.Text = ""
        End Try
        '
        Try
            If File.Exists(Bild2_Länkadress_TextBox.Text) Then PictureBox2.Image = Image.FromFile(Bild2_Länkadress_TextBox.Text)
        Catch ex As Exception
            MsgBox("Bilden " & Bild2_Länkadress_TextBox.Text & " gick inte att läsa in!")
            Bild2_Länkadress_TextBox.Text = ""
        End Try
        '

    End Sub

    ''' <summary>
    ''' Lets the user replace picture 1. A cancelled dialog changes nothing, and a file that fails
    ''' to load restores the previous path text.
    ''' </summary>
    Private Sub Button_GetPicture_1_Click(sender As Object, e As EventArgs) Handles Button_GetPicture_1.Click
        Dim myFileDialog As New OpenFileDialog()
        Dim myTempText As String

        Dim filePath As String
        Dim openOK As DialogResult

        myTempText = Bild1_Länkadress_TextBox.Text ' Spara ifall man skall avbryta


        ' Open file dialog box 
        myFileDialog.Title = "Open File Dialog"

        ' Starting folder falls back in order: the current picture path, then the project folder,
        ' then MySystemdisk.
        If (Bild1_Länkadress_TextBox.Text = "") Then
            If (TextBox_ProjektArea.Text = "") Then
                myFileDialog.InitialDirectory = MySystemdisk
            Else
                myFileDialog.InitialDirectory = TextBox_ProjektArea.Text
            End If
        Else
            myFileDialog.InitialDirectory = Bild1_Länkadress_TextBox.Text
        End If


        myFileDialog.Filter = "All files (*.*)|*.*|All files (*.*)|*.*"
        ' FilterIndex is 1-based, so this selects the second filter entry.
        myFileDialog.FilterIndex = 2
        myFileDialog.RestoreDirectory = True
        '
        Try
            openOK = myFileDialog.ShowDialog()
            If openOK = DialogResult.OK Then
                filePath = myFileDialog.FileName ' Retrieve the file path selected by the user.

                Bild1_Länkadress_TextBox.Text = filePath
                ' The old image is disposed only after the new one loaded, so a failed load leaves
                ' the previous picture shown and still usable. Disposing it afterwards releases
                ' the file that Image.FromFile keeps open.
                Dim oldImage As Image = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(filePath)
                If oldImage IsNot Nothing Then oldImage.Dispose()
            End If
        Catch ex As Exception
            MsgBox("Den bilden gick inte att läsa in!")
            Bild1_Länkadress_TextBox.Text = myTempText
        End Try
        myFileDialog.Dispose()

    End Sub

    ''' <summary>
    ''' Same flow as Button_GetPicture_1_Click, applied to picture 2 and its controls.
    ''' </summary>
    Private Sub Button_GetPicture_2_Click(sender As Object, e As EventArgs) Handles Button_GetPicture_2.Click
        Dim myFileDialog As New OpenFileDialog()
        Dim myTempText As String

        Dim filePath As String
        Dim openOK As DialogResult

        myTempText = Bild2_Länkadress_TextBox.Text ' Spara ifall man skall avbryta


        ' Open file dialog box 
        myFileDialog.Title = "Open File Dialog"

        If (Bild2_Länkadress_TextBox.Text = "") Then
            If (TextBox_ProjektArea.Text = "") Then
                myFileDialog.InitialDirectory = MySystemdisk
            Else
                myFileDialog.InitialDirectory = TextBox_ProjektArea.Text
            End If
        Else
            myFileDialog.InitialDirectory = Bild2_Länkadress_TextBox.Text
        End If


        myFileDialog.Filter = "All files (*.*)|*.*|All files (*.*)|*.*"
        myFileDialog.FilterIndex = 2
        myFileDialog.RestoreDirectory = True
        '
        Try
            openOK = myFileDialog.ShowDialog()
            If openOK = DialogResult.OK Then
                filePath = myFileDialog.FileName ' Retrieve the file path selected by the user.

                Bild2_Länkadress_TextBox.Text = filePath
                Dim oldImage As Image = PictureBox2.Image
                PictureBox2.Image = Image.FromFile(filePath)
                If oldImage IsNot Nothing Then oldImage.Dispose()
            End If
        Catch ex As Exception
            MsgBox("Den bilden gick inte att läsa in!")
            Bild2_Länkadress_TextBox.Text = myTempText
        End Try
        myFileDialog.Dispose()
    End Sub

    ''' <summary>
    ''' Fills the project folder box. It is also used as the starting folder of both picture
    ''' dialogs.
    ''' </summary>
    Private Sub Button_Get_ProjektArea_Click(sender As Object, e As EventArgs) Handles Button_Get_ProjektArea.Click
        If (TextBox_ProjektArea.Text = "") Then
            FolderBrowserDialog1.SelectedPath = MySystemdisk
        Else
            FolderBrowserDialog1.SelectedPath = TextBox_ProjektArea.Text
        End If
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            TextBox_ProjektArea.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Commits the form to ALT(1) and, if the site changed, to CLIMATE, then recalculates. Nothing
    ''' is written to ALT(1) or CLIMATE before this button.
    ''' </summary>
    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click
        Dim IsDifferent As Boolean
        ' Runs before any ALT(1) field is overwritten in this method.
        If MultiBackup Then BackUpThis("Information")
        ALT(1).ProjectArea = TextBox_ProjektArea.Text
        ALT(1).Fastighet = TextBox_Fastighet.Text
        ALT(1).Fastighetsägare = TextBox_Fastighetsägare.Text
        ALT(1).Konsulter = TextBox_Konsulter.Text
        ALT(1).Projektbeskrivning = TextBox_Projektbeskrivning.Text

        ' The climate files are reloaded only when the site name or climate file differs from the
        ' current one. Otherwise CLIMATE is left untouched.
        IsDifferent = Not (CLIMATE.Site = MyCLIMATE.Site AndAlso CLIMATE.Klimatfil = MyCLIMATE.Klimatfil)
        If IsDifferent Then
            ' Site and file are copied first, and then the files are loaded into CLIMATE itself,
            ' so MyCLIMATE stays the form's own object.
            CLIMATE.Site = MyCLIMATE.Site
            CLIMATE.Klimatfil = MyCLIMATE.Klimatfil
            CLIMATE.LoadClimateFiles(MyCLIMATE.Klimatfil, MyCLIMATE.Site)
            CLIMATE.SiteMain()
        End If
        ALT(1).PlaneradeVerksamhet = TextBox_PlaneradV.Text
        ALT(1).AntalBilder = Bildval_ComboBox.SelectedIndex
        ALT(1).TotScale = DVal(TextBox_TotScale.Text)
        ALT(1).Bild_1 = Bild1_Länkadress_TextBox.Text
        ALT(1).Bild_1_BT = TextBox_Bild_1_BT.Text


        ALT(1).Bild_2 = Bild2_Länkadress_TextBox.Text
        ALT(1).Bild_2_BT = TextBox_Bild_2_BT.Text

        ' OkDate and CalcAll come after every field and the climate reload, so the calculation
        ' sees the new values.
        ALT(1).OkDate = Now
        ALT(1).CalcAll()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Closes without writing anything. Site picks made in MyCLIMATE are simply dropped.
    ''' </summary>
    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Stores the current text boxes rather than ALT(1), so unconfirmed edits are included. ALT(1)
    ''' is not changed.
    ''' </summary>
    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        Dim mySave As New Information_Class
        mySave.ProjectArea = TextBox_ProjektArea.Text
        mySave.Fastighet = TextBox_Fastighet.Text
        mySave.Fastighetsägare = TextBox_Fastighetsägare.Text
        mySave.Konsulter = TextBox_Konsulter.Text
        mySave.Projektbeskrivning = TextBox_Projektbeskrivning.Text
        mySave.Ort = TextBox_Ort.Text
        mySave.Klimatfil = TextBox_Klimatfil.Text
        mySave.PlaneradeVerksamhet = TextBox_PlaneradV.Text
        mySave.AntalBilder = Bildval_ComboBox.SelectedIndex
        mySave.TotScale = DVal(TextBox_TotScale.Text)
        mySave.Bild_1 = Bild1_Länkadress_TextBox.Text
        mySave.Bild_1_BT = TextBox_Bild_1_BT.Text
        mySave.Bild_2 = Bild2_Länkadress_TextBox.Text
        mySave.Bild_2_BT = TextBox_Bild_2_BT.Text
        mySave.OkDate = Now

        SaveMyBlock(mySave)

    End Sub

    ''' <summary>
    ''' Fills the controls from a stored block. ALT(1) and CLIMATE stay unchanged until Button_OK.
    ''' </summary>
    Private Sub Button_Load_Click(sender As Object, e As EventArgs) Handles Button_Load.Click
        Dim myLoad As New Information_Class
        LoadMyBlock(myLoad)

        TextBox_ProjektArea.Text = myLoad.ProjectArea
        TextBox_Fastighet.Text = myLoad.Fastighet
        TextBox_Fastighetsägare.Text = myLoad.Fastighetsägare
        TextBox_Konsulter.Text = myLoad.Konsulter
        TextBox_Projektbeskrivning.Text = myLoad.Projektbeskrivning

        ' The site and climate file boxes are set from CLIMATE, not from myLoad.
        TextBox_Ort.Text = CLIMATE.Site
        TextBox_Klimatfil.Text = CLIMATE.Klimatfil
        TextBox_PlaneradV.Text = myLoad.PlaneradeVerksamhet
        ' Fires the picture-count handler, so AntalBilder must again be 0, 1 or 2.
        Bildval_ComboBox.SelectedIndex = myLoad.AntalBilder
        TextBox_TotScale.Text = CStr(myLoad.TotScale)

        Bild1_Länkadress_TextBox.Text = myLoad.Bild_1
        TextBox_Bild_1_BT.Text = myLoad.Bild_1_BT

        Bild2_Länkadress_TextBox.Text = myLoad.Bild_2
        TextBox_Bild_2_BT.Text = myLoad.Bild_2_BT

        ' Se om det finns bilder att läsa in
        Try
            If File.Exists(Bild1_Länkadress_TextBox.Text) Then PictureBox1.Image = Image.FromFile(Bild1_Länkadress_TextBox.Text)
        Catch ex As Exception
            MsgBox("Bilden " & Bild1_Länkadress_TextBox.Text & " gick inte att läsa in!")
            Bild1_Länkadress_TextBox.Text = ""
        End Try
        '
        Try
            If File.Exists(Bild2_Länkadress_TextBox.Text) Then PictureBox2.Image = Image.FromFile(Bild2_Länkadress_TextBox.Text)
        Catch ex As Exception
            MsgBox("Bilden " & Bild2_Länkadress_TextBox.Text & " gick inte att läsa in!")
            Bild2_Länkadress_TextBox.Text = ""
        End Try
        '
        My.Application.DoEvents()

    End Sub

    ' Punkt 16
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

        ' Clicking a picture opens the same file dialog as its button.
        Button_GetPicture_1_Click(sender, e)
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Button_GetPicture_2_Click(sender, e)
    End Sub

    Private Sub Bildval_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Bildval_ComboBox.SelectedIndexChanged
        Dim tempState1 As Boolean
        Dim tempState2 As Boolean

        ' Index 0 hides all picture controls. Index 1 shows picture 1 together with the scale
        ' controls, and index 2 also shows picture 2.
        tempState1 = (Bildval_ComboBox.SelectedIndex >= 1)
        Label_Bild_1.Visible = tempState1
        TextBox_Bild_1.Visible = tempState1
        Label_Bild_1_BT.Visible = tempState1
        TextBox_Bild_1_BT.Visible = tempState1

        PictureBox1.Visible = tempState1
        Button_GetPicture_1.Visible = tempState1
        Label_Bildtext_1.Visible = tempState1

        Bild1_Länkadress_TextBox.Visible = tempState1


        Label2.Visible = tempState1
        TextBox_TotScale.Visible = tempState1
        Label3.Visible = tempState1

        tempState2 = (Bildval_ComboBox.SelectedIndex >= 2)
        Label_Bild_2.Visible = tempState2
        TextBox_Bild_2.Visible = tempState2
        Label_Bild_2_BT.Visible = tempState2
        TextBox_Bild_2_BT.Visible = tempState2


        PictureBox2.Visible = tempState2
        Button_GetPicture_2.Visible = tempState2
        Label_Bildtext_2.Visible = tempState2

        Bild2_Länkadress_TextBox.Visible = tempState2

        ' With two pictures the labels are numbered. With one, picture 1 gets unnumbered wording,
        ' and the picture 2 labels stay hidden.
        If tempState2 Then
            Label_Bild_1.Text = "Bild 1's fil"
            Label_Bild_1_BT.Text = "Bildtext för bild 1"

            Label_Bild_2.Text = "Bild 2's fil"
            Label_Bild_2_BT.Text = "Bildtext för bild 2"
        Else
            Label_Bild_1.Text = "Bild's fil"
            Label_Bild_1_BT.Text = "Bildtext"
        End If
    End Sub

    Private Sub TextBox_Bild_1_BT_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Bild_1_BT.TextChanged
        ' Mirrors the caption to the label under the picture as it is typed.
        Label_Bildtext_1.Text = TextBox_Bild_1_BT.Text
    End Sub

    Private Sub TextBox_Bild_2_BT_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Bild_2_BT.TextChanged
        Label_Bildtext_2.Text = TextBox_Bild_2_BT.Text
    End Sub

    Private Sub Site_ListBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Site_ListBox.SelectedIndexChanged
        SelectedSite = Site_ListBox.SelectedIndex
        ' Items.Clear and an empty selection give -1, which disables the button.
        ' SelectSite_OK_Button_Click therefore only runs with a valid index into HoleName.
        SelectSite_OK_Button.Enabled = (SelectedSite >= 0)
    End Sub

    Private Sub FileType_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FileType_ComboBox.SelectedIndexChanged
        Dim MyFilePath As String
        Dim MyFileName As String
        Dim temp() As String
        Dim i As Integer
        Dim myfilePath2 As String
        Dim FileEntries() As String
        Dim FileEntry As String

        ' The combo index is translated through AreaName because the combo holds only the
        ' directories that exist.
        MyFilePath = MyProgramArea & "\Klimat\" & AreaName(FileType_ComboBox.SelectedIndex)

        Sites_Label.Text = "läser in orter i area " & AreaName(FileType_ComboBox.SelectedIndex)
        ' The list is hidden while it is rebuilt and shown again only on success. A failure leaves
        ' it hidden, with the error text in Sites_Label.
        Site_ListBox.Visible = False
        Try

            FileEntries = Directory.GetFiles(MyFilePath, "*.csv")
            i = 0 ' nollställ listan

            Site_ListBox.Items.Clear()

            For Each FileEntry In FileEntries ' Loop through each file and set values.
                ' HoleName and SiteList get the full path at index i, matching the index of the
                ' list item added below.
                HoleName(i) = FileEntry
                myfilePath2 = FileEntry
                ' Keeps the file name and then the part before the first underscore. For example,
                ' "...\Klimat\Sveby_2016\Lund_2016.csv" becomes "Lund_2016.csv" and then "Lund". A
                ' name without "_" is shown whole, including ".csv".
                temp = myfilePath2.Split("\"c, "/"c)
                MyFileName = temp(temp.Length - 1)
                temp = MyFileName.Split("_"c)
                SiteList(i) = FileEntry
                Site_ListBox.Items.Add(temp(0))
                i = i + 1
            Next

            Sites_Label.Text = "Orter för " & AreaName(FileType_ComboBox.SelectedIndex)
            Site_ListBox.Visible = True

        Catch ex As Exception
            Sites_Label.Text = "Filtypen finns ej! för area " & AreaName(FileType_ComboBox.SelectedIndex)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the site picker as an overlay. It resets the selection and disables Base_Panel so the
    ''' main fields can't be edited until the panel is closed.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        SelectedSite = -1
        SelectSite_OK_Button.Enabled = False
        SiteFiles_Panel.Visible = True
        SiteFiles_Panel.BringToFront()


        Base_Panel.Enabled = False
        Application.DoEvents()


    End Sub

    ''' <summary>
    ''' Loads the chosen site into MyCLIMATE only. CLIMATE is replaced later, by Button_OK, and only
    ''' if site or file differ.
    ''' </summary>
    Private Sub SelectSite_OK_Button_Click(sender As Object, e As EventArgs) Handles SelectSite_OK_Button.Click
        Dim Klimatfil As String
        Dim Site As String
        Dim Area As String
        Dim i As Integer

        i = SelectedSite
        ' Försök med att ta fram datafilens namn

        Klimatfil = MyProgramArea & "\Klimat\" & AreaName(FileType_ComboBox.SelectedIndex)
        ' The full .csv path is taken from HoleName at the list index. This value is what is
        ' passed to LoadClimateFiles.
        Klimatfil = HoleName(SelectedSite)

        ' The site name is the list text, which is the file name prefix built in
        ' FileType_ComboBox_SelectedIndexChanged.
        Site = CStr(Site_ListBox.SelectedItem)
        Area = AreaName(FileType_ComboBox.SelectedIndex)


        TextBox_Ort.Text = Site

        MyCLIMATE.LoadClimateFiles(Klimatfil, Site)
        MyCLIMATE.SiteMain()




        ' Closing the panel re-enables the main controls that Button1 disabled.
        SiteFiles_Panel.Visible = False
        Base_Panel.Enabled = True
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Closes the picker without loading anything. MyCLIMATE keeps whichever site was confirmed
    ''' last.
    ''' </summary>
    Private Sub SelectSite_cancel_Button_Click(sender As Object, e As EventArgs) Handles SelectSite_cancel_Button.Click
        SiteFiles_Panel.Visible = False
        Base_Panel.Enabled = True
        Application.DoEvents()
    End Sub

    Private Sub Base_Panel_Paint(sender As Object, e As PaintEventArgs) Handles Base_Panel.Paint

    End Sub
End Class
