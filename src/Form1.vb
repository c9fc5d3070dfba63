''' <summary>
''' The main window. Each handler hands the user's step on to Module1, which does the work on the
''' default instance of this form.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Enter in the height box reads the room number with Val and runs CheckInputs, then computes
    ''' the volume only when area, room and height all pass the isempty check; the tests read 100 in
    ''' TextBox5 and TextBox7 for area 50 and height 2.
    ''' </summary>
    Private Sub TextBox21_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox21.KeyDown
        If e.KeyCode = Keys.Enter Then
            roomNumber = Val(TextBox4.Text)
            CheckInputs()
            If Not (isempty(TextBox6.Text) Or isempty(TextBox4.Text) Or isempty(TextBox21.Text)) Then ComputeVolume()
        End If
    End Sub
    ''' <summary>
    ''' Val reads only the leading number, so the item "7%" gives ratio 7 while ratioText keeps "7%"
    ''' as shown.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ratioText = ComboBox1.Text
        ratio = Val(ComboBox1.Text)
    End Sub
    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        altitudeText = ComboBox3.Text
        alty = Val(ComboBox3.Text)
        ShowAltitudeFactor()
    End Sub
    ''' <summary>
    ''' Enter on a typed altitude reuses the selection handler, so typed and picked values take the
    ''' same path to the altitude factor.
    ''' </summary>
    Private Sub ComboBox3_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox3.KeyDown
        If e.KeyCode = Keys.Enter Then ComboBox3_SelectedIndexChanged(sender, e)
    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        ShowFloodingFactor()
    End Sub
    Private Sub ComboBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox2.KeyDown
        If e.KeyCode = Keys.Enter Then ShowFloodingFactor()
    End Sub
    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        CalculateWeight()
    End Sub
    ''' <summary>
    ''' Module1's report fields are filled from the form before WriteReport runs; filling capacity
    ''' is q over ncylin, so 55 over 1 cylinder gives "55.00 kg".
    ''' </summary>
    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        projectName = TextBox11.Text
        buildingName = TextBox12.Text
        room = TextBox4.Text
        roomName = TextBox19.Text
        specificVolume = TextBox9.Text
        fillingCapacity = (q / ncylin).ToString("0.00") & " kg"
        WriteReport(False)
        Form3.Show()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        LockInputs(Me, False, 1)
    End Sub
    ''' <summary>
    ''' Setting Handled to True drops the key, so the box never sees it; the tests show a digit kept
    ''' and a letter dropped.
    ''' </summary>
    Private Sub Numeric_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox6.KeyPress, TextBox21.KeyPress, TextBox4.KeyPress, ComboBox3.KeyPress
        e.Handled = OnlyNumeric(Asc(e.KeyChar))
    End Sub
    Private Sub TextBox18_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox18.KeyPress
        e.Handled = OnlyCharacter(Asc(e.KeyChar))
    End Sub
End Class
