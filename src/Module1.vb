''' <summary>
''' Sizes clean-agent cylinders for one room on Form1 and shows a report on Form3. The public fields
''' hold inputs and intermediate results, so the steps pass data through them and through Form1's
''' text boxes, not through parameters. ShowAltitudeFactor fills the altitude factor.
''' ShowFloodingFactor sets the flooding factor and specific volume s from the ratio and
''' temperature. ComputeVolume multiplies area by height. CalculateWeight then reads s, ratio and
''' the volume to compute the agent weight, round it up to a half kilogram, pick cylinder size and
''' count, and lock Form1. WriteReport lists the shared values and can append them to a text file,
''' and small helpers filter keys, test for blank text and probe the network.
''' </summary>
Module Module1
    ''' <summary>
    ''' One dialog instance serves every save in WriteReport, so the file name chosen last is still
    ''' set when the dialog opens again.
    ''' </summary>
    Public SetSave As New SaveFileDialog
    Public cancelo As Boolean = False
    Public cano As Boolean = False
    Public yeso As Boolean
    ''' <summary>
    ''' A is the area read from TextBox6, v the volume from ComputeVolume, q the agent weight from
    ''' CalculateWeight and ca the altitude factor. cf holds the ratio inside CalculateWeight and is
    ''' replaced by WV when WriteReport runs.
    ''' </summary>
    Public A, v, cf, ca, q As Double
    Public openproj As Boolean
    Public openbuild As Boolean
    ''' <summary>
    ''' H is the room height read from TextBox21 in ComputeVolume.
    ''' </summary>
    Public L, W, H As Double
    ''' <summary>
    ''' alty is the altitude in metres that ShowAltitudeFactor maps to a factor. ratio is the
    ''' concentration in percent used by CalculateWeight and printed in the report.
    ''' </summary>
    Public alty, cylindo, ratio, lengtho, widtho, heighto, volumo, qto, xxxd, roomNumber As Double
    ''' <summary>
    ''' cylinderSize takes TextBox14's text at the end of CalculateWeight, and hazardLevel takes
    ''' TextBox18 in ComputeVolume. specificVolume is printed by WriteReport as text and is separate
    ''' from the numeric s used in the formula.
    ''' </summary>
    Public cylinderSize, specificVolume, str, strr, projectName, buildingName, room, hazardLevel, descripto, dito, serialo, cpuo, buildong As String
    Public roomName As String = ""
    Public dato As Date
    Public xCurrentTextValue As String
    ''' <summary>
    ''' ncylin is the cylinder count chosen by CalculateWeight, either 1 or 2.
    ''' </summary>
    Public cylindero, ncylin, ido As Integer
    Public poso As Integer
    Public recoo As Integer
    Public c As Color
    ''' <summary>
    ''' i also serves as the loop counter in WriteReport's save loop, so after a save it holds the
    ''' number of report lines.
    ''' </summary>
    Public i As Integer
    ''' <summary>
    ''' spvo is set only by the 6% table in ShowFloodingFactor. WV is the flooding factor that
    ''' WriteReport prints as cf.
    ''' </summary>
    Public spvo As Double
    Public WV As Double
    Public fillingCapacity As String
    Public arro() As Integer
    Public mystring As String()
    Public Lodoo As Boolean = False
    Public Adddo As Boolean = False
    Public clicked As Boolean = False
    Public bebo As Boolean = False
    Public saveno As Boolean = False
    Public dady As Boolean = False
    ''' <summary>
    ''' Scratch values for the half-kilogram rounding in CalculateWeight: the raw weight, its
    ''' integer part and its fraction.
    ''' </summary>
    Public fr1, fr2, fr3 As Double
    Public shosho As Boolean = True
    ''' <summary>
    ''' s is the specific volume. Only ShowFloodingFactor sets it, and it stays 0 until a table row
    ''' matches.
    ''' </summary>
    Public WSL, SMAX, cc, s, qsl, qadj, oldca As Double
    Public counterr As Integer = 0
    ''' <summary>
    ''' ratioText must equal one of ShowFloodingFactor's case labels, such as "7%", or no table is
    ''' chosen.
    ''' </summary>
    Public ratioText As String = ""
    ''' <summary>
    ''' temperature holds ComboBox2's text, such as "20°C". ShowFloodingFactor reads it from the
    ''' box, and ShowAltitudeFactor writes it back.
    ''' </summary>
    Public temperature As String = ""
    Public altitudeText As String = ""
    Sub LockInputs(form As System.Windows.Forms.Form, locked As Boolean, formNumber As Integer)
        ' Only formNumber = 1 does anything; any other value leaves the form untouched. True locks
        ' all inputs once a result is shown, and False unlocks them for a new entry. Both branches
        ' stamp TextBox15 with today's date as dd/MM/yyyy.
        If locked = True And formNumber = 1 Then
            With Form1
                .TextBox1.Enabled = False
                .TextBox2.Enabled = False
                .TextBox3.Enabled = False
                .TextBox4.Enabled = False
                .TextBox5.Enabled = False
                .TextBox6.Enabled = False
                .TextBox7.Enabled = False
                .TextBox8.Enabled = False
                .TextBox9.Enabled = False
                .TextBox10.Enabled = False
                .TextBox11.Enabled = False
                .TextBox12.Enabled = False
                .TextBox13.Enabled = False
                .TextBox14.Enabled = False
                .TextBox16.Enabled = False
                .TextBox17.Enabled = False
                .TextBox18.Enabled = False
                .TextBox19.Enabled = False
                .TextBox21.Enabled = False
                .TextBox15.Text = Date.Now.ToString("dd/MM/yyyy")
                .TextBox15.Enabled = False
                .ComboBox2.Enabled = False
                .ComboBox3.Enabled = False
                .ComboBox1.Enabled = False
                ' PictureBox3 is enabled only in this branch; unlocking leaves it as it was.
                .PictureBox3.Enabled = True
                ' SendKeys sends an F4 keystroke to whichever control has focus when this line
                ' runs.
                SendKeys.Send("{F4}")
            End With
        ElseIf locked = False And formNumber = 1 Then
            With Form1
                .TextBox1.Enabled = True
                .TextBox2.Enabled = True
                .TextBox3.Enabled = True
                .TextBox4.Enabled = True
                .TextBox5.Enabled = True
                .TextBox6.Enabled = True
                .TextBox7.Enabled = True
                .TextBox8.Enabled = True
                .TextBox9.Enabled = True
                .TextBox10.Enabled = True
                .TextBox11.Enabled = True
                .TextBox12.Enabled = True
                .TextBox13.Enabled = True
                .TextBox14.Enabled = True
                .TextBox16.Enabled = True
                .TextBox17.Enabled = True
                .TextBox18.Enabled = True
                .TextBox19.Enabled = True
                .TextBox21.Enabled = True
                .TextBox15.Text = Date.Now.ToString("dd/MM/yyyy")
                .TextBox15.Enabled = True
                .ComboBox2.Enabled = True
                .ComboBox3.Enabled = True
                .ComboBox1.Enabled = True
            End With
        End If
    End Sub
    ''' <summary>
    ''' Maps alty to the altitude correction factor in TextBox1. Between table altitudes it
    ''' interpolates from sea level (factor 1) down to the next higher row, not between neighbouring
    ''' rows. An exact table altitude takes the table value, and anything above 3050 is held at
    ''' 0.66. A negative alty matches no branch and leaves TextBox1 unchanged.
    ''' </summary>
    Sub ShowAltitudeFactor()
        If (alty = 0) Then
            Form1.TextBox1.Text = "1"
        ElseIf (alty > 0 And alty < 300) Then
            InterpolateAltitudeFactor(300, 0.96)
        ElseIf (alty > 300 And alty < 610) Then
            ' For alty = 450: 0.07 × 450 / 610 = 0.0516, so TextBox1 shows 0.9484.
            InterpolateAltitudeFactor(610, 0.93)
        ElseIf (alty > 610 And alty < 910) Then
            InterpolateAltitudeFactor(910, 0.89)
        ElseIf (alty > 910 And alty < 1220) Then
            InterpolateAltitudeFactor(1220, 0.86)
        ElseIf (alty > 1220 And alty < 1520) Then
            InterpolateAltitudeFactor(1520, 0.82)
        ElseIf (alty > 1520 And alty < 1830) Then
            InterpolateAltitudeFactor(1830, 0.78)
        ElseIf (alty > 1830 And alty < 2130) Then
            InterpolateAltitudeFactor(2130, 0.75)
        ElseIf (alty > 2130 And alty < 2450) Then
            InterpolateAltitudeFactor(2450, 0.72)
        ElseIf (alty > 2450 And alty < 2740) Then
            InterpolateAltitudeFactor(2740, 0.69)
        ElseIf (alty > 2740 And alty < 3050) Then
            InterpolateAltitudeFactor(3050, 0.66)

        ElseIf (alty = 300) Then
            Form1.TextBox1.Text = "0.96"
        ElseIf (alty = 610) Then
            Form1.TextBox1.Text = "0.93"
        ElseIf (alty = 910) Then
            Form1.TextBox1.Text = "0.89"
        ElseIf (alty = 1220) Then
            Form1.TextBox1.Text = "0.86"
        ElseIf (alty = 1520) Then
            Form1.TextBox1.Text = "0.82"
        ElseIf (alty = 1830) Then
            Form1.TextBox1.Text = "0.78"
        ElseIf (alty = 2130) Then
            Form1.TextBox1.Text = "0.75"
        ElseIf (alty = 2450) Then
            Form1.TextBox1.Text = "0.72"
        ElseIf (alty = 2740) Then
            Form1.TextBox1.Text = "0.69"
        ElseIf (alty = 3050) Then
            Form1.TextBox1.Text = "0.66"
        ElseIf (alty > 3050) Then
            Form1.TextBox1.Text = "0.66"
        End If
        ' Whichever branch ran, focus then moves to the temperature box, and the stored
        ' temperature is put back into it.
        Form1.ComboBox2.Enabled = True
        Form1.ComboBox2.Select()
        Form1.ComboBox2.Text = Trim(temperature)
    End Sub
    Sub InterpolateAltitudeFactor(tableAltitude As Double, tableFactor As Double)
        Dim drop As Double
        ' Linear interpolation from 1.0 at sea level down to tableFactor at tableAltitude. For
        ' alty = 150 with tableAltitude = 300 and tableFactor = 0.96: (0.04 × 150) / 300 = 0.02, so
        ' the factor is 0.98.
        drop = ((1.0 - tableFactor) * alty) / tableAltitude
        ' The box shows four decimals, while ca keeps the unrounded value until CalculateWeight
        ' replaces it with the rounded text.
        Form1.TextBox1.Text = FormatNumber(1.0 - drop, 4)
        ca = 1.0 - drop
    End Sub
    Sub ComputeVolume()
        With Form1
            A = Convert.ToDouble(.TextBox6.Text)
            H = Convert.ToDouble(.TextBox21.Text)
            v = A * H
            .TextBox5.Enabled = True
            .TextBox5.Text = Convert.ToString(v)
            ' TextBox7 mirrors the volume so that CalculateWeight can read it back from there.
            .TextBox7.Text = Trim(.TextBox5.Text)
            .TextBox5.Enabled = False
            .TextBox7.Enabled = False
            ' hazardLevel is captured only here, so a later edit to TextBox18 reaches the report
            ' only after ComputeVolume runs again.
            hazardLevel = Trim(.TextBox18.Text)
            .ComboBox3.Enabled = True
            .ComboBox3.Select()
        End With
    End Sub
    Sub CheckInputs()
        With Form1
            ' TextBox4 is replaced by roomNumber only when the area, TextBox4 and the height are
            ' all filled. Otherwise focus moves to TextBox4 for entry.
            If isempty(.TextBox6.Text) = False And isempty(.TextBox4.Text) = False And isempty(.TextBox21.Text) = False Then
                ' roomNumber is a Double and is written as a number; if nothing has set it, the
                ' box shows 0.
                .TextBox4.Text = roomNumber.ToString
            Else
                .TextBox4.Select()
            End If
        End With
    End Sub
    Sub CalculateWeight()
        With Form1
            .TextBox9.Text = s.ToString
            .TextBox8.Text = ratio.ToString
            ' Copying TextBox5 into TextBox7 means v is read from the latest ComputeVolume result.
            .TextBox7.Text = .TextBox5.Text
            ' cf holds the ratio here; WriteReport later overwrites it with WV.
            cf = Convert.ToDouble(.TextBox8.Text)
            v = Convert.ToDouble(.TextBox7.Text)
            ca = Convert.ToDouble(.TextBox1.Text)
            ' Agent weight in kg from volume v, specific volume s and concentration ratio in
            ' percent. For v = 100, s = 0.1373 and ratio = 7: 100 / 0.1373 = 728.33, and 7 / 93 =
            ' 0.0753, giving about 54.82. s must already be set by ShowFloodingFactor, and ratio must
            ' stay below 100 or the second factor has no finite value.
            q = ((v / s) * (ratio / (100.0 - ratio)))
            .TextBox10.Text = q.ToString("0.00")
            ' Rounds q up to a multiple of 0.5. A fraction below 0.5 becomes 0.5, and one between
            ' 0.5 and 1 becomes 1, so 54.82 becomes 55 and 54.3 becomes 54.5. A fraction of
            ' exactly 0.5 stays. A whole number such as 54 rises to 54.5, because its fraction 0
            ' is below 0.5.
            fr1 = q
            fr2 = Math.Truncate(q)
            fr3 = fr1 - fr2
            If fr3 < 0.5 Then
                fr3 = 0.5
            ElseIf fr3 > 0.5 And fr3 < 1 Then
                fr3 = 1
            End If
            q = fr2 + fr3
            .TextBox17.Text = q.ToString("0.00")
            ' After rounding, q ends in .0 or .5, so it falls into exactly one size band, and 4.5
            ' or less takes size 4. For q = 55, the band above 48.5 up to 57 gives size 51 with
            ' one cylinder. A q above 948 matches no branch, so TextBox14, TextBox16 and ncylin
            ' keep their previous values.
            If q = 4.5 Then
                .TextBox14.Text = "4"
                .TextBox16.Text = "1"
                ncylin = 1
            ElseIf q < 4.5 Then
                .TextBox14.Text = "4"
                .TextBox16.Text = "1"
                ncylin = 1
            ElseIf q >= 4.5 And q <= 17 Then
                .TextBox14.Text = "15"
                .TextBox16.Text = "1"
                ncylin = 1
            ElseIf q > 17 And q <= 30.5 Then
                .TextBox14.Text = "27"
                .TextBox16.Text = "1"
                ncylin = 1
            ElseIf q > 30.5 And q <= 48.5 Then
                .TextBox14.Text = "44"
                .TextBox16.Text = "1"
                ncylin = 1
            ElseIf q > 48.5 And q <= 57 Then
                .TextBox14.Text = "51"
                .TextBox16.Text = "1"
                ncylin = 1
            ElseIf q > 57 And q <= 98 Then
                .TextBox14.Text = "87"
                .TextBox16.Text = "1"
                ncylin = 1
            ElseIf q > 98 And q <= 101 Then
                .TextBox14.Text = "90"
                .TextBox16.Text = "1"
                ncylin = 1
            ElseIf q > 101 And q <= 171 Then
                .TextBox14.Text = "153"
                .TextBox16.Text = "1"
                ncylin = 1
            ElseIf q > 171 And q <= 299 Then
                .TextBox14.Text = "267"
                .TextBox16.Text = "1"
                ncylin = 1
            ElseIf q > 299 And q <= 474 Then
                .TextBox14.Text = "423"
                .TextBox16.Text = "1"
                ncylin = 1
            ElseIf q > 474 And q <= 948 Then
                ' Two cylinders share the weight: two 423 when half the weight exceeds 299, that is
                ' when q is above 598, and two 267 between 474 and 598.
                If q / 2.0 > 299 And q / 2.0 <= 598 Then
                    .TextBox14.Text = "423"
                    .TextBox16.Text = "2"
                    ncylin = 2
                Else
                    .TextBox14.Text = "267"
                    .TextBox16.Text = "2"
                    ncylin = 2
                End If
            End If
            ' The label joins its parts with no spaces, for example "The Required Gas
            ' Weight=55.00Kg".
            .Label42.Text = "The Required Gas Weight=" & Trim(.TextBox17.Text) & "Kg"
            .Label42.BackColor = Color.Aqua
            ' This size string is what WriteReport prints as the cylinder size.
            cylinderSize = Trim(.TextBox14.Text)
            LockInputs(Form1, True, 1)
            .PictureBox3.Enabled = True
        End With
    End Sub
    ''' <summary>
    ''' Returns False for the allowed keys: digits 0 to 9 (48 to 57), the period (46), backspace (8)
    ''' and 127. Every other code returns True, so True means reject. Each key is judged on its own,
    ''' without looking at text already entered.
    ''' </summary>
    Function OnlyNumeric(ByVal Key As Integer) As Boolean
        If ((Key >= 48 And Key <= 57) Or Key = 46 Or Key = 8 Or Key = 127) Then
            OnlyNumeric = False
        Else
            OnlyNumeric = True
        End If
    End Function
    ''' <summary>
    ''' Uses the same convention: False for ASCII letters A to Z (65 to 90), a to z (97 to 122) and
    ''' backspace (8). Digits, spaces, punctuation and letters outside ASCII return True.
    ''' </summary>
    Function OnlyCharacter(ByVal key As Integer) As Boolean
        If ((key >= 65 And key <= 90) Or (key >= 97 And key <= 122) Or key = 8) Then
            OnlyCharacter = False
        Else
            OnlyCharacter = True
        End If
    End Function
    ''' <summary>
    ''' Text made only of whitespace counts as empty. Trim is called on the argument itself, so
    ''' passing Nothing raises a NullReferenceException.
    ''' </summary>
    Function isempty(ByVal saso As String) As Boolean
        If Not saso.Trim() = "" Then
            isempty = False
        Else
            isempty = True
        End If
    End Function
    ''' <summary>
    ''' Looks up the flooding factor for the pair of ratioText and temperature, writes it to
    ''' TextBox3 and sets s. Resetting s and WV first means a pair with no row leaves s at 0 and
    ''' TextBox3 with its old text. CalculateWeight would then divide by zero, which for Double
    ''' gives Infinity or NaN rather than an exception. For example, "7%" at "20°C" gives TextBox3
    ''' 0.5483, s 0.1373 and WV 0.5483.
    ''' </summary>
    Sub ShowFloodingFactor()
        s = 0
        WV = 0
        With Form1
            .TextBox3.Enabled = True
            temperature = Trim(.ComboBox2.Text)
            ' Labels must match exactly, including the °C sign. ratioText only picks the table;
            ' CalculateWeight uses the numeric ratio field, so the two are read separately. In
            ' every table, s depends only on temperature, from 0.132 at 10°C up to 0.1476 at 40°C.
            Select Case Trim(ratioText)
                ' Only this ratio accepts every whole degree in a five-degree band and also sets
                ' spvo. The other ratios accept only 10, 15, 20, 25, 30, 35 and 40°C.
                Case "6%"
                    If temperature = "10°C" Or temperature = "11°C" Or temperature = "12°C" Or temperature = "13°C" Or temperature = "14°C" Then
                        .TextBox3.Text = "0.4834"
                        s = 0.132
                        spvo = 0.132
                        WV = 0.4834
                    ElseIf temperature = "15°C" Or temperature = "16°C" Or temperature = "17°C" Or temperature = "18°C" Or temperature = "19°C" Then
                        .TextBox3.Text = "0.4740"
                        s = 0.1347
                        spvo = 0.1347
                        WV = 0.474
                    ElseIf temperature = "20°C" Or temperature = "21°C" Or temperature = "22°C" Or temperature = "23°C" Or temperature = "24°C" Then
                        .TextBox3.Text = "0.4650"
                        s = 0.1373
                        spvo = 0.1373
                        WV = 0.465
                    ElseIf temperature = "25°C" Or temperature = "26°C" Or temperature = "27°C" Or temperature = "28°C" Or temperature = "29°C" Then
                        .TextBox3.Text = "0.4564"
                        s = 0.1399
                        spvo = 0.1399
                        WV = 0.4564
                    ElseIf temperature = "30°C" Or temperature = "31°C" Or temperature = "32°C" Or temperature = "33°C" Or temperature = "34°C" Then
                        .TextBox3.Text = "0.4481"
                        s = 0.1425
                        spvo = 0.1425
                        WV = 0.4481
                    ElseIf temperature = "35°C" Or temperature = "36°C" Or temperature = "37°C" Or temperature = "38°C" Or temperature = "39°C" Then
                        .TextBox3.Text = "0.4401"
                        s = 0.145
                        spvo = 0.145
                        WV = 0.4401
                    ElseIf temperature = "40°C" Then
                        .TextBox3.Text = "0.4324"
                        s = 0.1476
                        spvo = 0.1476
                    End If
                Case "6.25%"
                    If temperature = "10°C" Then
                        .TextBox3.Text = "0.5051"
                        s = 0.132
                    ElseIf temperature = "15°C" Then
                        .TextBox3.Text = "0.4949"
                        s = 0.1347
                    ElseIf temperature = "20°C" Then
                        .TextBox3.Text = "0.4856"
                        s = 0.1373
                    ElseIf temperature = "25°C" Then
                        .TextBox3.Text = "0.4765"
                        s = 0.1399
                    ElseIf temperature = "30°C" Then
                        .TextBox3.Text = "0.4678"
                        s = 0.1425
                    ElseIf temperature = "35°C" Then
                        .TextBox3.Text = "0.4598"
                        s = 0.145
                    ElseIf temperature = "40°C" Then
                        .TextBox3.Text = "0.4517"
                        s = 0.1476
                    End If
                Case "6.5%"
                    If temperature = "10°C" Then
                        .TextBox3.Text = "0.5267"
                        s = 0.132
                    ElseIf temperature = "15°C" Then
                        .TextBox3.Text = "0.5161"
                        s = 0.1347
                    ElseIf temperature = "20°C" Then
                        .TextBox3.Text = "0.5063"
                        s = 0.1373
                    ElseIf temperature = "25°C" Then
                        .TextBox3.Text = "0.4969"
                        s = 0.1399
                    ElseIf temperature = "30°C" Then
                        .TextBox3.Text = "0.4879"
                        s = 0.1425
                    ElseIf temperature = "35°C" Then
                        .TextBox3.Text = "0.4794"
                        s = 0.145
                    ElseIf temperature = "40°C" Then
                        .TextBox3.Text = "0.4710"
                        s = 0.1476
                    End If
                Case "6.8%"
                    If temperature = "10°C" Then
                        .TextBox3.Text = "0.5527"
                        s = 0.132
                    ElseIf temperature = "15°C" Then
                        .TextBox3.Text = "0.5417"
                        s = 0.1347
                    ElseIf temperature = "20°C" Then
                        .TextBox3.Text = "0.5314"
                        s = 0.1373
                    ElseIf temperature = "25°C" Then
                        .TextBox3.Text = "0.5215"
                        s = 0.1399
                    ElseIf temperature = "30°C" Then
                        .TextBox3.Text = "0.5120"
                        s = 0.1425
                    ElseIf temperature = "35°C" Then
                        .TextBox3.Text = "0.5032"
                        s = 0.145
                    ElseIf temperature = "40°C" Then
                        .TextBox3.Text = "0.4943"
                        s = 0.1476
                    End If
                Case "7%"
                    If temperature = "10°C" Then
                        .TextBox3.Text = "0.5700"
                        s = 0.132
                    ElseIf temperature = "15°C" Then
                        .TextBox3.Text = "0.5589"
                        s = 0.1347
                    ElseIf temperature = "20°C" Then
                        .TextBox3.Text = "0.5483"
                        s = 0.1373
                    ElseIf temperature = "25°C" Then
                        .TextBox3.Text = "0.5382"
                        s = 0.1399
                    ElseIf temperature = "30°C" Then
                        .TextBox3.Text = "0.5284"
                        s = 0.1425
                    ElseIf temperature = "35°C" Then
                        .TextBox3.Text = "0.5190"
                        s = 0.145
                    ElseIf temperature = "40°C" Then
                        .TextBox3.Text = "0.5099"
                        s = 0.1476
                    End If
                Case "7.6%"
                    If temperature = "10°C" Then
                        ' Rows in this table and in the 8.7% table are Double values formatted by
                        ' ToString under the current culture, not fixed four-decimal strings like
                        ' the other tables.
                        .TextBox3.Text = (0.6222689999999999).ToString()
                        s = 0.132
                    ElseIf temperature = "15°C" Then
                        .TextBox3.Text = (0.6101511299999999).ToString()
                        s = 0.1347
                    ElseIf temperature = "20°C" Then
                        .TextBox3.Text = (0.59857911).ToString()
                        s = 0.1373
                    ElseIf temperature = "25°C" Then
                        .TextBox3.Text = (0.5875529399999999).ToString()
                        s = 0.1399
                    ElseIf temperature = "30°C" Then
                        .TextBox3.Text = (0.5768542799999999).ToString()
                        s = 0.1425
                    ElseIf temperature = "35°C" Then
                        .TextBox3.Text = (0.5665922999999999).ToString()
                        s = 0.145
                    ElseIf temperature = "40°C" Then
                        .TextBox3.Text = (0.55665783).ToString()
                        s = 0.1476
                    End If
                Case "8%"
                    If temperature = "10°C" Then
                        .TextBox3.Text = "0.6585"
                        s = 0.132
                    ElseIf temperature = "15°C" Then
                        .TextBox3.Text = "0.6457"
                        s = 0.1347
                    ElseIf temperature = "20°C" Then
                        .TextBox3.Text = "0.6335"
                        s = 0.1373
                    ElseIf temperature = "25°C" Then
                        .TextBox3.Text = "0.6217"
                        s = 0.1399
                    ElseIf temperature = "30°C" Then
                        .TextBox3.Text = "0.6104"
                        s = 0.1425
                    ElseIf temperature = "35°C" Then
                        .TextBox3.Text = "0.5996"
                        s = 0.145
                    ElseIf temperature = "40°C" Then
                        .TextBox3.Text = "0.5891"
                        s = 0.1476
                    End If
                Case "8.7%"
                    If temperature = "10°C" Then
                        .TextBox3.Text = (0.7200038999999999).ToString()
                        s = 0.132
                    ElseIf temperature = "15°C" Then
                        .TextBox3.Text = (0.70600838).ToString()
                        s = 0.1347
                    ElseIf temperature = "20°C" Then
                        .TextBox3.Text = (0.6926688999999999).ToString()
                        s = 0.1373
                    ElseIf temperature = "25°C" Then
                        .TextBox3.Text = (0.67976678).ToString()
                        s = 0.1399
                    ElseIf temperature = "30°C" Then
                        .TextBox3.Text = (0.66741136).ToString()
                        s = 0.1425
                    ElseIf temperature = "35°C" Then
                        .TextBox3.Text = (0.65560264).ToString()
                        s = 0.145
                    ElseIf temperature = "40°C" Then
                        .TextBox3.Text = (0.6441219399999999).ToString()
                        s = 0.1476
                    End If
                Case "9%"
                    If temperature = "10°C" Then
                        .TextBox3.Text = "0.7490"
                        s = 0.132
                    ElseIf temperature = "15°C" Then
                        .TextBox3.Text = "0.7344"
                        s = 0.1347
                    ElseIf temperature = "20°C" Then
                        .TextBox3.Text = "0.7205"
                        s = 0.1373
                    ElseIf temperature = "25°C" Then
                        .TextBox3.Text = "0.7071"
                        s = 0.1399
                    ElseIf temperature = "30°C" Then
                        .TextBox3.Text = "0.6943"
                        s = 0.1425
                    ElseIf temperature = "35°C" Then
                        .TextBox3.Text = "0.6819"
                        s = 0.145
                    ElseIf temperature = "40°C" Then
                        .TextBox3.Text = "0.6701"
                        s = 0.1476
                    End If
                Case "10%"
                    If temperature = "10°C" Then
                        .TextBox3.Text = "0.8414"
                        s = 0.132
                    ElseIf temperature = "15°C" Then
                        .TextBox3.Text = "0.8251"
                        s = 0.1347
                    ElseIf temperature = "20°C" Then
                        .TextBox3.Text = "0.8094"
                        s = 0.1373
                    ElseIf temperature = "25°C" Then
                        .TextBox3.Text = "0.7944"
                        s = 0.1399
                    ElseIf temperature = "30°C" Then
                        .TextBox3.Text = "0.7800"
                        s = 0.1425
                    ElseIf temperature = "35°C" Then
                        .TextBox3.Text = "0.7661"
                        s = 0.145
                    ElseIf temperature = "40°C" Then
                        .TextBox3.Text = "0.7528"
                        s = 0.1476
                    End If
                Case "11%"
                    If temperature = "10°C" Then
                        .TextBox3.Text = "0.9360"
                        s = 0.132
                    ElseIf temperature = "15°C" Then
                        .TextBox3.Text = "0.9178"
                        s = 0.1347
                    ElseIf temperature = "20°C" Then
                        .TextBox3.Text = "0.9004"
                        s = 0.1373
                    ElseIf temperature = "25°C" Then
                        .TextBox3.Text = "0.8837"
                        s = 0.1399
                    ElseIf temperature = "30°C" Then
                        .TextBox3.Text = "0.8676"
                        s = 0.1425
                    ElseIf temperature = "35°C" Then
                        .TextBox3.Text = "0.8522"
                        s = 0.145
                    ElseIf temperature = "40°C" Then
                        .TextBox3.Text = "0.8374"
                        s = 0.1476
                    End If
                Case "12%"
                    If temperature = "10°C" Then
                        .TextBox3.Text = "1.0327"
                        s = 0.132
                    ElseIf temperature = "15°C" Then
                        .TextBox3.Text = "1.0126"
                        s = 0.1347
                    ElseIf temperature = "20°C" Then
                        .TextBox3.Text = "0.9934"
                        s = 0.1373
                    ElseIf temperature = "25°C" Then
                        .TextBox3.Text = "0.9750"
                        s = 0.1399
                    ElseIf temperature = "30°C" Then
                        .TextBox3.Text = "0.9573"
                        s = 0.1425
                    ElseIf temperature = "35°C" Then
                        .TextBox3.Text = "0.9402"
                        s = 0.145
                    ElseIf temperature = "40°C" Then
                        .TextBox3.Text = "0.9240"
                        s = 0.1476
                    End If
            End Select
            ' WV is the flooding factor of the matched row, for every ratio.
            If s <> 0 Then WV = Val(.TextBox3.Text)
            ' PictureBox4 is enabled after every lookup, whether or not a row matched.
            .PictureBox4.Enabled = True
            .ComboBox2.Enabled = True
            .ComboBox2.Select()
        End With
    End Sub
    ''' <summary>
    ''' Reports whether a stream can be opened to a fixed public web address. It returns True as
    ''' soon as the stream opens, without reading it, and Using disposes the stream and client on
    ''' both paths. Any exception, such as no network or a timeout, returns False. The call is
    ''' synchronous, so the caller waits until the request succeeds or fails.
    ''' </summary>
    Function CheckForInternetConnection() As Boolean
        Try
            Using client = New Net.WebClient()
                Using stream = client.OpenRead("http://www.google.com")
                    Return True
                End Using
            End Using
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Builds the report in Form3's ListBox1 from the shared fields. When save is True, it asks for
    ''' a file, appends the lines to it and opens it.
    ''' </summary>
    Sub WriteReport(save As Boolean)
        ' The report's flooding correction factor is taken from WV, which ShowFloodingFactor sets to
        ' the flooding factor, and leaves at 0 for a pair missing from its tables.
        cf = WV
        With Form3
            ' The new size is based on the current font, so each call adds another 2 points.
            .ListBox1.Font = New Font(.ListBox1.Font.FontFamily, .ListBox1.Font.Size + 2, .ListBox1.Font.Style)
            .ListBox1.Items.Clear()
            ' Report lines are added only when both the altitude factor (TextBox1) and the rounded
            ' weight (TextBox17) hold text. Otherwise the list stays cleared, and a save still
            ' goes ahead with no lines to write.
            If isempty(Form1.TextBox1.Text) = False And isempty(Form1.TextBox17.Text) = False Then

                ' Today is added as a Date object, so the list and the saved file show it through
                ' ToString under the current culture.
                .ListBox1.Items.Add(Today)
                .ListBox1.Items.Add("FM200 Clean Agent Calculation.")
                .ListBox1.Items.Add("Project Name : " & projectName)
                .ListBox1.Items.Add("Building Name : " & buildingName)
                .ListBox1.Items.Add("Room NO. : " & room)
                .ListBox1.Items.Add("Room Name (Space) : " & roomName)
                .ListBox1.Items.Add("Hazard Level : " & hazardLevel)
                .ListBox1.Items.Add("Area = " & A & " m2 ")
                .ListBox1.Items.Add("Height = " & H & " m ")
                .ListBox1.Items.Add("Volume = " & v & " m3 ")
                .ListBox1.Items.Add("Concentration Ratio = " & ratio & " % ")
                .ListBox1.Items.Add("Design Temperature = " & temperature)
                .ListBox1.Items.Add("Specific Volume = " & specificVolume & " kg/m3 ")
                .ListBox1.Items.Add("Altitude = " & alty & " m, From Sea Level ")
                .ListBox1.Items.Add("Altitude Correction Factor = " & ca)
                .ListBox1.Items.Add("Flooding Correction Factor = " & cf)
                .ListBox1.Items.Add("[ w = (V/s) X (c/(100-c) ] kg ")
                ' Recomputes the unrounded weight; the next line reports q after CalculateWeight
                ' rounded it up to the half kilogram.
                .ListBox1.Items.Add("w = " & ((v / s) * (ratio / (100.0 - ratio))) & " kg ")
                .ListBox1.Items.Add("w = " & q & " kg ")
                .ListBox1.Items.Add("Number of Cylinders = " & ncylin)
                .ListBox1.Items.Add("Size of Cylinder = " & cylinderSize & " Lit. ")
                ' fillingCapacity is printed exactly as stored, with no unit added.
                .ListBox1.Items.Add("Filling capacity of each cylinder = " & fillingCapacity)
                .ListBox1.Items.Add("ـــــــــــــــــــــــــــــــــــــــــــــــــــــــــــــــــــــ")
            End If
            If save = True Then
                ' Cancelling the dialog skips both writing and opening the file.
                If SetSave.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The second argument True opens the file for appending, so saving to an
                    ' existing file adds this report after its old contents.
                    Dim file As New System.IO.StreamWriter(SetSave.FileName, True)
                    For i = 0 To .ListBox1.Items.Count - 1
                        file.WriteLine(.ListBox1.Items(i))
                    Next
                    file.Close()
                    MsgBox("The Report File is Saved")
                    ' MsgBox is modal, so Process.Start receives the saved path only after the
                    ' message is closed.
                    Process.Start(SetSave.FileName)
                End If
            End If
        End With
    End Sub
End Module
