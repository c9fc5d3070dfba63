<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each step of the main window, driven through the program's default Form1 as a user would.
''' The tests share that form and Module1's state, so they run one at a time.
''' </summary>
Public Class Form1Tests
    ''' <summary>
    ''' F is the program's default Form1, the same one Module1 reads and writes, so values left by
    ''' one test are still there in the next.
    ''' </summary>
    Private ReadOnly F As FM200.Form1 = Global.FM200.My.MyProject.Forms.Form1

    ' Raises a control's protected OnKeyDown, OnKeyPress or OnClick, as a key or a click would
    ' (Button.PerformClick does nothing while the form is not shown).
    Private Shared Sub Raise(control As Control, method As String, e As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {e})
    End Sub

    ''' <summary>
    ''' Sets the text first, then raises Enter, so the key handler reads the new value.
    ''' </summary>
    Private Sub Enter(control As Control, text As String)
        control.Text = text
        Raise(control, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>
    ''' Fills the inputs in the order the form's steps follow: room and area, height with Enter for
    ''' the volume, ratio, altitude, temperature, then the weight click; the tests show each step
    ''' enabling the control for the next one.
    ''' </summary>
    Private Sub Calculate(altitude As String, Optional area As String = "50")
        F.TextBox4.Text = "12"
        F.TextBox6.Text = area
        Enter(F.TextBox21, "2")
        F.ComboBox1.SelectedItem = "7%"
        Enter(F.ComboBox3, altitude)
        Enter(F.ComboBox2, "20°C")
        Raise(F.PictureBox4, "OnClick", EventArgs.Empty)
    End Sub

    Private Function Report() As String
        Raise(F.PictureBox3, "OnClick", EventArgs.Empty)
        ' Joins the report lines with " | " so an assertion ending in " |" pins a whole value,
        ' telling 0.98 apart from a longer number.
        Return String.Join(" | ", Linq.Enumerable.Cast(Of Object)(Global.FM200.My.MyProject.Forms.Form3.ListBox1.Items))
    End Function

    <Fact>
    Sub VolumeFromAreaAndHeight()
        F.TextBox4.Text = "12"
        F.TextBox6.Text = ""
        Enter(F.TextBox21, "2")
        ' With area 50 and height 2 the second Enter gives 50 × 2 = 100 in both boxes.
        F.TextBox6.Text = "50"
        Enter(F.TextBox21, "2")
        Assert.Equal("100", F.TextBox5.Text)
        Assert.Equal("100", F.TextBox7.Text)
        Assert.True(F.ComboBox3.Enabled)
    End Sub

    <Fact>
    Sub AltitudeFactor()
        Enter(F.ComboBox3, "150")
        Assert.Equal("0.9800", F.TextBox1.Text)
        Enter(F.ComboBox3, "2300")
        Assert.Equal("0.7371", F.TextBox1.Text)
        Enter(F.ComboBox3, "2600")
        Assert.Equal("0.7058", F.TextBox1.Text)
        ' A picked item shows its factor as listed, "0.96", while typed altitudes show four
        ' decimal places.
        F.ComboBox3.SelectedIndex = 1
        Assert.Equal("0.96", F.TextBox1.Text)
        Assert.True(F.ComboBox2.Enabled)
    End Sub

    <Fact>
    Sub FloodingFactor()
        F.ComboBox1.SelectedItem = "7%"
        Enter(F.ComboBox2, "20°C")
        Assert.Equal("0.5483", F.TextBox3.Text)
        Assert.True(F.PictureBox4.Enabled)
        F.ComboBox1.SelectedItem = "6%"
        Enter(F.ComboBox2, "22°C")
        Assert.Equal("0.4650", F.TextBox3.Text)
        ' Back at 7% but at 22°C, the test expects Module1.s to end at zero.
        F.ComboBox1.SelectedItem = "7%"
        Enter(F.ComboBox2, "22°C")
        Assert.Equal(0.0, FM200.Module1.s)
    End Sub

    <Fact>
    Sub CalculationGivesWeightAndCylinder()
        Calculate("150")
        Assert.Equal("54.82", F.TextBox10.Text)
        Assert.Equal("55.00", F.TextBox17.Text)
        Assert.Equal("51", F.TextBox14.Text)
        Assert.Equal("1", F.TextBox16.Text)
        Assert.Equal("The Required Gas Weight=55.00Kg", F.Label42.Text)
        Assert.False(F.TextBox6.Enabled)
        Assert.False(F.ComboBox1.Enabled)
        Assert.True(F.PictureBox3.Enabled)
        ' Ten times the area raises the rounded weight from 55.00 to 548.50 kg and splits it over
        ' two cylinders of size 267.
        Calculate("150", "500")
        Assert.Equal("548.50", F.TextBox17.Text)
        Assert.Equal("267", F.TextBox14.Text)
        Assert.Equal("2", F.TextBox16.Text)
    End Sub

    <Fact>
    Sub NewUnlocksInputsAndStampsDate()
        Calculate("150")
        ' The date box is cleared first so the assertion shows the click wrote today's date.
        F.TextBox15.Text = ""
        Raise(F.Button1, "OnClick", EventArgs.Empty)
        Assert.True(F.TextBox6.Enabled)
        Assert.True(F.ComboBox1.Enabled)
        Assert.Equal(Date.Now.ToString("dd/MM/yyyy"), F.TextBox15.Text)
    End Sub

    <Fact>
    Sub KeyFiltersRejectKeys()
        ' Handled True means the key is dropped: TextBox6 keeps only digits, and TextBox18 keeps
        ' only letters of either case.
        Dim digit As New KeyPressEventArgs("5"c), letter As New KeyPressEventArgs("x"c)
        Raise(F.TextBox6, "OnKeyPress", digit)
        Raise(F.TextBox6, "OnKeyPress", letter)
        Assert.False(digit.Handled)
        Assert.True(letter.Handled)
        Dim capital As New KeyPressEventArgs("A"c), small As New KeyPressEventArgs("x"c), number As New KeyPressEventArgs("5"c)
        Raise(F.TextBox18, "OnKeyPress", capital)
        Raise(F.TextBox18, "OnKeyPress", small)
        Raise(F.TextBox18, "OnKeyPress", number)
        Assert.False(capital.Handled)
        Assert.False(small.Handled)
        Assert.True(number.Handled)
    End Sub

    <Fact>
    Sub ReportShowsTheCalculation()
        F.TextBox11.Text = "Tower"
        Calculate("150")
        Dim lines = Report()
        Assert.Contains("Project Name : Tower", lines)
        Assert.Contains("Specific Volume = 0.1373 kg/m3", lines)
        Assert.Contains("w = 55 kg", lines)
        Assert.Contains("Number of Cylinders = 1", lines)
        Assert.Contains("Size of Cylinder = 51 Lit.", lines)
        Assert.Contains("Filling capacity of each cylinder = 55.00 kg", lines)
        Assert.Contains("Altitude Correction Factor = 0.98 |", lines)
        Assert.Contains("Flooding Correction Factor = 0.5483 |", lines)
        ' At altitude 0 the factor is reported as 1.
        Calculate("0")
        Assert.Contains("Altitude Correction Factor = 1 |", Report())
    End Sub

    <Fact>
    Sub ReportStaysEmptyWithoutAltitudeFactorOrWeight()
        Calculate("150")
        ' Blanking the weight box after a calculation, or in the next round the altitude factor
        ' box, leaves the report with no lines.
        F.TextBox17.Text = ""
        Assert.Equal("", Report())
        Calculate("150")
        F.TextBox1.Text = ""
        Assert.Equal("", Report())
    End Sub
End Class
