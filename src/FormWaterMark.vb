''' <summary>
''' Keeps a watermark preview up to date: each change to the size list, the colour list, either
''' position control or the watermark text calls WaterMark. The load handler fills both lists and
''' sets the defaults. Those assignments raise the same change events, so WaterMark can run several
''' times before the form appears. Button1 saves in place or as a new file, depending on the radio
''' choice, while Button2 calls OpenImage and then closes the form. The image-name box drops certain
''' characters as they are typed.
''' </summary>
Public Class FormWaterMark

    Private Sub FormWaterMark_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Because the WaterMark calls triggered by the assignments below run within this handler,
        ' any errors they raise are skipped as well.
        On Error Resume Next
        ComboBox1.Items.Clear()
        ComboBox1.Items.Add(15)
        ComboBox1.Items.Add(20)
        ComboBox1.Items.Add(25)
        ComboBox1.Items.Add(30)
        ComboBox1.Items.Add(40)
        ComboBox1.Items.Add(50)
        ComboBox1.Items.Add(100)
        ComboBox1.Items.Add(150)
        ComboBox1.Items.Add(200)
        ComboBox1.Items.Add(300)
        ComboBox2.Items.Clear()
        ComboBox2.Items.Add("Черно")
        ComboBox2.Items.Add("Бял")
        ComboBox2.Items.Add("Червен")
        ComboBox2.Items.Add("Зелен")
        ComboBox2.Items.Add("Син")
        ComboBox2.Items.Add("Жълт")
        ' Index 4 picks 40 from the size list, and index 2 picks "Червен" (red) from the colour
        ' list.
        ComboBox1.SelectedIndex = 4
        ComboBox2.SelectedIndex = 2
        Pos1.Value = 10
        Pos2.Value = 10
        RadioButton1.Checked = True
        TextBox1.Text = ""
        lblExistingImage.Visible = False
    End Sub

    ' генерира водният знак
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        WaterMark()
    End Sub

    ' генерира водният знак
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        WaterMark()
    End Sub

    ' генерира водният знак
    Private Sub Pos1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pos1.ValueChanged
        WaterMark()
    End Sub

    ' генерира водният знак
    Private Sub Pos2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pos2.ValueChanged
        WaterMark()
    End Sub

    ' Отмяна на воден знак
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        OpenImage()
        Me.Close()
    End Sub


    ' генерира водният знак
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        WaterMark()
    End Sub

    ' Прави запис \ запис-нов
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' If neither radio button is checked, nothing is saved.
        If RadioButton1.Checked Then ImageSave()
        If RadioButton2.Checked Then ImageSaveAs()

    End Sub

    ' проверка за забранени символи в полето за име на картинка.
    Private Sub txtNameImg_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNameImg.KeyPress
        ' Discards the nine characters that Windows does not allow in file names; only typed keys
        ' pass through this check.
        If Asc(e.KeyChar) = 34 Then e.Handled = True '"
        If Asc(e.KeyChar) = 42 Then e.Handled = True '*
        If Asc(e.KeyChar) = 47 Then e.Handled = True '/
        If Asc(e.KeyChar) = 58 Then e.Handled = True ':
        If Asc(e.KeyChar) = 60 Then e.Handled = True '<
        If Asc(e.KeyChar) = 62 Then e.Handled = True '>
        If Asc(e.KeyChar) = 63 Then e.Handled = True '?
        If Asc(e.KeyChar) = 92 Then e.Handled = True '\
        If Asc(e.KeyChar) = 124 Then e.Handled = True '|
    End Sub

End Class
