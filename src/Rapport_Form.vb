' Lets the user pick an output format and start building a report from the data held in ALT(1). On
' load, the form checks that the number of images in ALT(1).AntalBilder matches files that exist.
' If they don't, it shows a message and disables the action button. The checked radio button
' decides both the button's caption and which routine the click calls: Word_Click for PDF and
' Word, Excel_Click for Excel.
Partial Public Class Rapport_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The form's single action button. Load disables it when a required image file is missing, and
    ''' its caption follows the chosen format.
    ''' </summary>
    Friend WithEvents Button1 As Button
    Friend WithEvents PictureBox_1 As PictureBox
    Friend WithEvents PictureBox_2 As PictureBox
    Friend WithEvents Label_todo As Label
    Friend WithEvents ActivityPanel As Panel
    Friend WithEvents ShapeContainer1 As PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape23 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape22 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape11 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape10 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape9 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape8 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape7 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape6 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape5 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape4 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape3 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape2 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape1 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape12 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape13 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape14 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape15 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape16 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape17 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape18 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape19 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape20 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape21 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape0 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape00 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape000 As PowerPacks.RectangleShape
    ''' <summary>
    ''' DOC_RadioButton, PDF_RadioButton and Excel_RadioButton are read in that Select Case order,
    ''' so the first checked one wins.
    ''' </summary>
    Friend WithEvents DOC_RadioButton As RadioButton
    Friend WithEvents PDF_RadioButton As RadioButton
    Friend WithEvents RF_PictureBox As PictureBox
    Friend WithEvents PictureBox_Leak_1 As PictureBox
    Friend WithEvents PictureBox_Leak_2 As PictureBox
    ''' <summary>
    ''' Holds the missing-image message. Load resets it to empty before the checks run.
    ''' </summary>
    Friend WithEvents FelText_Label As Label
    Friend WithEvents Excel_RadioButton As RadioButton

    ''' <summary>
    ''' The controls above stay Nothing until InitializeComponent has made them, as in FuktCheck.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Rapport_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Pins the panel to the form's top-left corner.
        ActivityPanel.Top = 0
        ActivityPanel.Left = 0
        FelText_Label.Text = ""
        ' Re-enabled before the checks, so only a failing check on this load can leave it
        ' disabled.
        Button1.Enabled = True

        'Verifierar att man angivit korrekt antal bilder och att dessa finns
        'Om antal = 1 kolla bild 1 finns
        ' Om antal = 2 kolla att båda bilderna finns

        If (ALT(1).AntalBilder = 1) And (Not IO.File.Exists(ALT(1).Bild_1)) Then
            FelText_Label.Text = "Du har angivit att en bild ska finnas men den du angett finns ej. Ändra i Fastighetsinformation"
            Button1.Enabled = False
        End If

        ' With AntalBilder = 2, a single missing file is enough to fail; for example, Bild_1
        ' present and Bild_2 absent disables the button. Counts other than 1 or 2 skip both checks
        ' and leave the button enabled.
        If (ALT(1).AntalBilder = 2) And ((Not IO.File.Exists(ALT(1).Bild_1)) Or (Not IO.File.Exists(ALT(1).Bild_2))) Then
            FelText_Label.Text = "Du har angivit att 2 bilder ska finnas men minst en av de du angett finns ej. Ändra i Fastighetsinformation"
            Button1.Enabled = False
        End If

        ' Called directly so the caption matches whichever button starts checked. If none is
        ' checked, no case matches and the caption is left as it was.
        PDF_RadioButton_CheckedChanged(sender, e) 'Kör funtionen för att initiera knappens text

    End Sub


    ''' <summary>
    ''' Only PDF_RadioButton.CheckedChanged is wired to this handler, and Load also calls it.
    ''' </summary>
    Private Sub PDF_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles PDF_RadioButton.CheckedChanged

        Select Case True

            Case PDF_RadioButton.Checked : Button1.Text = "Skapa rapport som ett PDF document"
            Case DOC_RadioButton.Checked : Button1.Text = "Skapa rapport som ett MS Word document"
            Case Excel_RadioButton.Checked : Button1.Text = "Skapa en tabell med indata i ett MS Excel document"

        End Select

    End Sub

    ''' <summary>
    ''' PDF and DOC both call Word_Click, and Excel calls Excel_Click. If no radio button is
    ''' checked, the click does nothing.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Select Case True
            Case PDF_RadioButton.Checked : Word_Click() 'Välj out format
            Case DOC_RadioButton.Checked : Word_Click() 'Välj out format = MSWORD
            Case Excel_RadioButton.Checked : Excel_Click() 'Välj out format = MSExcel

        End Select

    End Sub

End Class
