' Sets up a U-value editing form whose load handler copies ALT(1).UVAL into MyUVAL through CopyOf
' and then fills the controls from MyUVAL. For each of three faces, it puts the roof, wall, floor
' and window values into text boxes. For roof, wall and floor it fills a four-choice combo box and
' selects the stored UVALTYPE. It also fills the standard-material list and sets Ready last.
' Changing the face-1 roof combo hands the new index to ComboBox_SelChanged. Fetch and FetchMe
' copy the U-value and its digit count from one calculation object to another.
Partial Public Class UVal_2_Form2
    Inherits System.Windows.Forms.Form

#Region "Variabler och konstanter..."

#End Region 'Variabler och konstanter

#Region "Hantera Combo:box för vald del i U-värdesberäkningen..."

    '_____________________________________________________________________________________________
    '            H A N T E R A   A K T I V   C O M B O B O X  
    ' Hantera aktiv Combobox 
    Private Sub SammaSom_Wall_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub
    '_____________________________________________________________________________________________

    Function ConvertFromTwoDim(ByVal FirstDig As Integer, ByVal SecDig As Integer) As Integer
        ' Packs two digits into one number, e.g. (2, 3) gives 23. SecDig must stay in 0..9, or
        ' pairs collide: (1, 12) and (2, 2) both give 22.
        Return FirstDig * 10 + SecDig
    End Function

    Sub Fetch(ByVal O_me As CALC_UVAL_Class, ByVal O_fetch As CALC_UVAL_Class)
        ' Only U_Value and U_Value_NrOfDig are taken over; every other member of O_me keeps its
        ' value.
        O_me.U_Value = O_fetch.U_Value
        O_me.U_Value_NrOfDig = O_fetch.U_Value_NrOfDig

    End Sub

    Sub FetchMe(ByVal O_me As UValPartsClass, ByVal O_fetch As UValPartsClass)

        ' Works on the CALC_UVAL members of the two parts objects, so it copies the same two
        ' fields as Fetch.
        Fetch(O_me.CALC_UVAL, O_fetch.CALC_UVAL)

    End Sub

#End Region 'Hantera Combo:box för vald del i U-värdesberäkningen

#Region "Startformulär ladda - UVal_2_Form2_Load..."
    '***********************************************************************************
    '  S T A R T   O C H   S L U T   F O R M U L Ä R   -   ladda och stäng av formuläret
    Private Sub UVal_2_Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StdList = New STDMaterial_Class
        ' Everything below reads from MyUVAL, so this must run before the text boxes and combo
        ' boxes are filled.
        MyUVAL.CopyOf(ALT(1).UVAL)
        Me.Width = 500
        Me.Height = 482
        '
        GetMaterial_Panel.Visible = False
        GetMaterial_Panel.Left = 12
        GetMaterial_Panel.Top = 12
        '
        'Gör en initial inställning och ladda data från MyUval en första gång
        'Avdela eller beräkna värde
        'TAK
        Tak_1_TextBox.Text = MyUVAL.Face(1).Roof.GetValueString
        ' Face indexes run 1 to 3 here and in all the blocks below.
        Tak_2_TextBox.Text = MyUVAL.Face(2).Roof.GetValueString
        Tak_3_TextBox.Text = MyUVAL.Face(3).Roof.GetValueString

        'Vägg
        Vägg_1_TextBox.Text = MyUVAL.Face(1).Wall.GetValueString
        Vägg_2_TextBox.Text = MyUVAL.Face(2).Wall.GetValueString
        Vägg_3_TextBox.Text = MyUVAL.Face(3).Wall.GetValueString

        'GOLV
        Golv_1_TextBox.Text = MyUVAL.Face(1).Floor.GetValueString
        Golv_2_TextBox.Text = MyUVAL.Face(2).Floor.GetValueString
        Golv_3_TextBox.Text = MyUVAL.Face(3).Floor.GetValueString

        'FÖNSTER
        Fönster_1_TextBox.Text = MyUVAL.Face(1).Window.GetValueString
        Fönster_2_TextBox.Text = MyUVAL.Face(2).Window.GetValueString
        ' Windows get only text boxes; no combo box is filled for them here.
        Fönster_3_TextBox.Text = MyUVAL.Face(3).Window.GetValueString

        'TAK
        Tak_1_ComboBox.Items.Clear()
        ' Item order makes the list index match UVALTYPE: 0 entered, 1 calculated, 2 and 3 same as
        ' another face. Which face 2 and 3 mean depends on the box: Fas 2 and 3 for face 1, Fas 1
        ' and 3 for face 2, Fas 1 and 2 for face 3.
        Tak_1_ComboBox.Items.Add("inmatat värde")
        Tak_1_ComboBox.Items.Add("beräknat värde")
        Tak_1_ComboBox.Items.Add("samma som Fas 2")
        Tak_1_ComboBox.Items.Add("samma som Fas 3")
        Dim V_TAKSelCase As Integer = MyUVAL.Face(1).Roof.UVALTYPE
        ' Setting SelectedIndex raises Tak_1_ComboBox.SelectedIndexChanged, so ComboBox_SelChanged
        ' already runs here while Ready is still False. A UVALTYPE outside 0..3 makes this
        ' assignment throw.
        Tak_1_ComboBox.SelectedIndex = V_TAKSelCase

        Tak_2_ComboBox.Items.Clear()
        Tak_2_ComboBox.Items.Add("inmatat värde")
        Tak_2_ComboBox.Items.Add("beräknat värde")
        Tak_2_ComboBox.Items.Add("samma som Fas 1")
        Tak_2_ComboBox.Items.Add("samma som Fas 3")
        Dim V21_TAKSelCase As Integer = MyUVAL.Face(2).Roof.UVALTYPE
        Tak_2_ComboBox.SelectedIndex = V21_TAKSelCase

        Tak_3_ComboBox.Items.Clear()
        Tak_3_ComboBox.Items.Add("inmatat värde")
        Tak_3_ComboBox.Items.Add("beräknat värde")
        Tak_3_ComboBox.Items.Add("samma som Fas 1")
        Tak_3_ComboBox.Items.Add("samma som Fas 2")
        Dim V31_TAKSelCase As Integer = MyUVAL.Face(3).Roof.UVALTYPE
        Tak_3_ComboBox.SelectedIndex = V31_TAKSelCase

        'VÄGG
        Vägg_1_ComboBox.Items.Clear()
        Vägg_1_ComboBox.Items.Add("inmatat värde")
        Vägg_1_ComboBox.Items.Add("beräknat värde")
        Vägg_1_ComboBox.Items.Add("samma som Fas 2")
        Vägg_1_ComboBox.Items.Add("samma som Fas 3")
        Dim V_VäggSelCase As Integer = MyUVAL.Face(1).Wall.UVALTYPE
        Vägg_1_ComboBox.SelectedIndex = V_VäggSelCase

        Vägg_2_ComboBox.Items.Clear()
        Vägg_2_ComboBox.Items.Add("inmatat värde")
        Vägg_2_ComboBox.Items.Add("beräknat värde")
        Vägg_2_ComboBox.Items.Add("samma som Fas 1")
        Vägg_2_ComboBox.Items.Add("samma som Fas 3")
        Dim V1_VäggSelCase As Integer = MyUVAL.Face(2).Wall.UVALTYPE
        Vägg_2_ComboBox.SelectedIndex = V1_VäggSelCase

        Vägg_3_ComboBox.Items.Clear()
        Vägg_3_ComboBox.Items.Add("inmatat värde")
        Vägg_3_ComboBox.Items.Add("beräknat värde")
        Vägg_3_ComboBox.Items.Add("samma som Fas 1")
        Vägg_3_ComboBox.Items.Add("samma som Fas 2")
        Dim V2_VäggSelCase As Integer = MyUVAL.Face(3).Wall.UVALTYPE
        Vägg_3_ComboBox.SelectedIndex = V2_VäggSelCase

        'GOLV
        Golv_1_ComboBox.Items.Clear()
        Golv_1_ComboBox.Items.Add("inmatat värde")
        Golv_1_ComboBox.Items.Add("beräknat värde")
        Golv_1_ComboBox.Items.Add("samma som Fas 2")
        Golv_1_ComboBox.Items.Add("samma som Fas 3")
        Dim V_GolvSelCase As Integer = MyUVAL.Face(1).Floor.UVALTYPE
        Golv_1_ComboBox.SelectedIndex = V_GolvSelCase

        Golv_2_ComboBox.Items.Clear()
        Golv_2_ComboBox.Items.Add("inmatat värde")
        Golv_2_ComboBox.Items.Add("beräknat värde")
        Golv_2_ComboBox.Items.Add("samma som Fas 1")
        Golv_2_ComboBox.Items.Add("samma som Fas 3")
        Dim V1_GolvSelCase As Integer = MyUVAL.Face(2).Floor.UVALTYPE
        Golv_2_ComboBox.SelectedIndex = V1_GolvSelCase

        Golv_3_ComboBox.Items.Clear()
        Golv_3_ComboBox.Items.Add("inmatat värde")
        Golv_3_ComboBox.Items.Add("beräknat värde")
        Golv_3_ComboBox.Items.Add("samma som Fas 1")
        Golv_3_ComboBox.Items.Add("samma som Fas 2")
        Dim V2_GolvSelCase As Integer = MyUVAL.Face(3).Floor.UVALTYPE
        Golv_3_ComboBox.SelectedIndex = V2_GolvSelCase

        'Sätt på listan med standardmaterial 

        Dim I As Integer
        Sel_stdmatriallist_ListBox.Items.Clear()
        ' Material is read from index 1 up to NrOfMaterial, so list position 0 holds material 1.
        For I = 1 To StdList.NrOfMaterial
            Sel_stdmatriallist_ListBox.Items.Add(StdList.Material(I).Name)
        Next

        ' This assignment throws if StdList has no materials, because index 0 then does not exist.
        Sel_stdmatriallist_ListBox.SelectedIndex = 0

        RadioButton_2.Checked = True

        ' Ready turns True only after all controls have been filled.
        Ready = True
    End Sub

    Private Sub V11_ComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tak_1_ComboBox.SelectedIndexChanged
        ' The index is passed on together with the fixed values 1 and 1 for this box.
        ComboBox_SelChanged(Tak_1_ComboBox.SelectedIndex, 1, 1)
    End Sub

#End Region 'Startformulär ladda - UVal_2_Form2_Load

End Class
