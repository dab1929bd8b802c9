''' <summary>
''' The unit conversion launcher and its 16 converters: each converter is driven through its two
''' unit lists and its input box, and the shown result is checked against the exact definitions
''' (1 ft = 0.3048 m, 1 lb = 0.45359237 kg, 1 gal = 231 in³, g = 9.80665 m/s²).
''' </summary>
Public Class UnitConversionTests
    Inherits FormTest

    <Fact>
    Public Sub EachButtonOpensItsConverter()
        ' Each Opened call takes its snapshot with the converters from earlier clicks still open,
        ' so only the new window is counted. A click that opened no window, or more than one,
        ' would make Single throw.
        Dim menu As frmUnitConversion = Shown(Of frmUnitConversion)()
        Assert.IsType(Of frmArea)(Opened(Sub() menu.btnArea.PerformClick()))
        Assert.IsType(Of frmEnergy)(Opened(Sub() menu.btnEnergy.PerformClick()))
        Assert.IsType(Of frmForce)(Opened(Sub() menu.btnForce.PerformClick()))
        Assert.IsType(Of frmDensity)(Opened(Sub() menu.btnDensity.PerformClick()))
        Assert.IsType(Of frmLength)(Opened(Sub() menu.btnLength.PerformClick()))
        Assert.IsType(Of frmMass)(Opened(Sub() menu.btnMass.PerformClick()))
        Assert.IsType(Of frmPressure)(Opened(Sub() menu.btnPressure.PerformClick()))
        Assert.IsType(Of frmPower)(Opened(Sub() menu.btnPower.PerformClick()))
        Assert.IsType(Of frmTorque)(Opened(Sub() menu.btnTorque.PerformClick()))
        Assert.IsType(Of frmTemperature)(Opened(Sub() menu.btnTemp.PerformClick()))
        Assert.IsType(Of frmVelocity)(Opened(Sub() menu.btnVelocity.PerformClick()))
        Assert.IsType(Of frmAcceleration)(Opened(Sub() menu.btnAcceleration.PerformClick()))
        Assert.IsType(Of frmVolume)(Opened(Sub() menu.btnVolume.PerformClick()))
        Assert.IsType(Of frmFlow)(Opened(Sub() menu.btnFlow.PerformClick()))
        Assert.IsType(Of frmAngles)(Opened(Sub() menu.btnAngles.PerformClick()))
        Assert.IsType(Of frmLight)(Opened(Sub() menu.btnLight.PerformClick()))
    End Sub

    <Fact>
    Public Sub AreaAcresToSquareMiles()
        ' A square mile is 640 acres.
        Shows(1, Shown(Of frmArea)(), "Acres", "Square Miles", "640")
    End Sub

    <Fact>
    Public Sub VolumeGallonsToCubicInches()
        ' 2 × 231 = 462.
        Shows(462, Shown(Of frmVolume)(), "Gallons", "Cubic Inches", "2")
    End Sub

    <Fact>
    Public Sub AccelerationFeetPerSquareSecondToFreeFall()
        ' 1000 × 0.3048 / 9.80665 = 31.08095.
        Shows(31.08095, Shown(Of frmAcceleration)(), "Feet per Square Second", "Free Fall (g)", "1000")
    End Sub

    <Fact>
    Public Sub VelocityMilesPerHourToKilometersPerHour()
        ' 100 × 1.609344 = 160.9344.
        Shows(160.9344, Shown(Of frmVelocity)(), "Miles per Hour", "Kilometers per Hour", "100")
    End Sub

    <Fact>
    Public Sub TemperatureCelsiusToFahrenheit()
        ' 100 × 9 / 5 + 32 = 212.
        Shows(212, Shown(Of frmTemperature)(), "Celsius", "Fahrenheit", "100")
    End Sub

    <Fact>
    Public Sub TemperatureKelvinAndAUnitPickedAfterTheValue()
        ' One form is reused, so each Shows call re-selects both lists before typing. The last
        ' call leaves Kelvin to Fahrenheit with 0 in the box.
        Dim f As frmTemperature = Shown(Of frmTemperature)()
        Shows(273.15, f, "Celsius", "Kelvin", "0")
        Shows(273.15, f, "Fahrenheit", "Kelvin", "32")
        Shows(-459.67, f, "Kelvin", "Fahrenheit", "0")
        ' Only the target unit changes here, with nothing retyped, so the form has to recompute
        ' from the 0 K already entered. 0 K is -273.15 °C, and the unit label has to follow the
        ' new pick.
        f.lstConvertto.SelectedItem = "Celsius"
        Assert.Equal({"Celsius", "-273.15"}, {f.lblOutputunit.Text, f.lblOutput.Text})
    End Sub

    <Fact>
    Public Sub TorqueNewtonMetersToPoundForceFeet()
        ' 100 / (0.45359237 × 9.80665 × 0.3048) = 73.75621.
        Shows(73.75621, Shown(Of frmTorque)(), "Newton Meters", "Pound-force Feet", "100")
    End Sub

    <Fact>
    Public Sub PowerHorsepowerToWatts()
        ' 550 ft·lbf/s × 0.3048 × 0.45359237 × 9.80665 = 745.69987.
        Shows(745.69987, Shown(Of frmPower)(), "Horsepower", "Watts", "1")
    End Sub

    <Fact>
    Public Sub PressureAtmospheresToPascals()
        ' Standard atmosphere: 101325 Pa.
        Shows(101325, Shown(Of frmPressure)(), "Atmospheres", "Pascals", "1")
    End Sub

    <Fact>
    Public Sub MassTonsToPounds()
        ' 3 × 2000 = 6000.
        Shows(6000, Shown(Of frmMass)(), "Tons", "Pounds", "3")
    End Sub

    <Fact>
    Public Sub LengthInchesAndMillimetersToFeetAndMiles()
        Dim f As frmLength = Shown(Of frmLength)()
        ' 12 in = 1 ft; 1609344 mm = 1 mi; 1852000 mm = 1 nautical mile.
        Shows(1, f, "Inches", "Feet", "12")
        Shows(1, f, "Millimeters", "Miles", "1609344")
        Shows(1, f, "Millimeters", "Nautical Miles", "1852000")
    End Sub

    <Fact>
    Public Sub LengthKeepsTheResultWhenTheInputIsNotANumber()
        Dim f As frmLength = Shown(Of frmLength)()
        ' Three feet make one yard, so the label holds 1 before the bad input is typed.
        Shows(1, f, "Feet", "Yards", "3")
        Dim before As String = f.lblOutput.Text
        ' The assertion below passes only if a text that does not parse as a number leaves the
        ' earlier result in the label.
        f.txtInput.Text = "three"
        Assert.Equal(before, f.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub DensityPoundsPerCubicFootAndTonsPerCubicYard()
        Dim f As frmDensity = Shown(Of frmDensity)()
        ' 1000 / (0.45359237 / 0.3048³) = 62.42796.
        Shows(62.42796, f, "Kilograms per Cubic Meter", "Pounds per Cubic Foot", "1000")
        ' 1 ton/yd³ = 907.18474 kg / 0.9144³ m³ = 1186.5528 kg/m³ = 2000 / 27 lb/ft³.
        Shows(0.8427775, f, "Grams per Cubic Centimeter", "Tons per Cubic Yard", "1")           ' 1000 / 1186.5528
        ' 1000 kg/m³ equals 1 g/cm³, so this repeats the previous case from another unit and has
        ' to give the same 0.8427775.
        Shows(0.8427775, f, "Kilograms per Cubic Meter", "Tons per Cubic Yard", "1000")         ' 1000 / 1186.5528
        Shows(6.311688, f, "Ounces per Gallon", "Tons per Cubic Yard", "1000")                  ' 1000 × 0.028349523 / 0.0037854118 / 1186.5528
        Shows(27, f, "Pounds per Cubic Foot", "Tons per Cubic Yard", "2000")                    ' 2000 × 27 / 2000
        Shows(23.328, f, "Pounds per Cubic Inch", "Tons per Cubic Yard", "1")                   ' 1728 × 27 / 2000
        Shows(1.186553, f, "Tons per Cubic Yard", "Grams per Cubic Centimeter", "1")            ' 1186.5528 / 1000
        ' 907.18474 kg over 0.764554858 m³, the cubic yard 0.9144³, gives 1186.553.
        Shows(1186.553, f, "Tons per Cubic Yard", "Kilograms per Cubic Meter", "1")
        Shows(158.4362, f, "Tons per Cubic Yard", "Ounces per Gallon", "1")                     ' 2000 × 16 × 231 / 46656
        Shows(148.1481, f, "Tons per Cubic Yard", "Pounds per Cubic Foot", "2")                 ' 2 × 2000 / 27
        Shows(42.86694, f, "Tons per Cubic Yard", "Pounds per Cubic Inch", "1000")              ' 1000 × 2000 / 46656
    End Sub

    <Fact>
    Public Sub ForcePoundsForceToNewtons()
        ' 100 × 0.45359237 × 9.80665 = 444.82216.
        Shows(444.82216, Shown(Of frmForce)(), "Pounds-force", "Newtons", "100")
    End Sub

    <Fact>
    Public Sub EnergyKilogramForceMetersToHorsepowerHours()
        ' 1000000 × 9.80665 / 2684519.5 = 3.6530373.
        Shows(3.6530373, Shown(Of frmEnergy)(), "Kilogram-force Meters", "Horsepower Hours", "1000000")
    End Sub

    <Fact>
    Public Sub FlowCubicFeetPerSecondToGallonsPerMinute()
        ' 1728 / 231 × 60 = 448.83117.
        Shows(448.83117, Shown(Of frmFlow)(), "Cubic Feet per Second", "Gallons per Minute", "1")
    End Sub

    <Fact>
    Public Sub AnglesCirclesToDegrees()
        ' One full circle is 360 degrees.
        Shows(360, Shown(Of frmAngles)(), "Circles", "Degrees", "1")
    End Sub

    <Fact>
    Public Sub LightFootCandlesToLux()
        ' 1 / 0.3048² = 10.76391.
        Shows(10.76391, Shown(Of frmLight)(), "Foot-Candles", "Lux", "1")
    End Sub

    ''' <summary>
    ''' Picks the two units in the form's lists, types value into its input box, and checks that the
    ''' shown result is expected to within 1 part in 100000 (the factors are rounded to 5 to 7
    ''' significant figures).
    ''' </summary>
    Private Shared Sub Shows(ByVal expected As Double, ByVal form As Form, ByVal fromUnit As String, ByVal toUnit As String, ByVal value As String)
        ' Controls.Find with True also searches nested containers. Single throws unless exactly
        ' one control has that name, so a renamed or duplicated list fails here instead of the
        ' check running against the wrong control.
        DirectCast(form.Controls.Find("lstConvertFrm", True).Single(), ListBox).SelectedItem = fromUnit
        DirectCast(form.Controls.Find("lstConvertto", True).Single(), ListBox).SelectedItem = toUnit
        Dim input As Control = form.Controls.Find("txtInput", True).Single()
        ' Clearing first makes the next assignment a real change even when value equals what the
        ' box already holds, as when two Shows calls in a row on one form both type "1". Otherwise
        ' the form's text-change handling would not run again.
        input.Text = ""
        input.Text = value
        ' The label is read straight after the assignment, so the test relies on the form updating
        ' it synchronously from the selection and text changes.
        Dim shown As String = form.Controls.Find("lblOutput", True).Single().Text
        ' The bound is relative: 1e-5 of 745.69987 is about 0.0075. Math.Abs keeps it positive for
        ' negative expectations such as -459.67, while an expected 0 would demand an exact match.
        Assert.True(Math.Abs(Double.Parse(shown) - expected) <= 0.00001 * Math.Abs(expected), fromUnit & " to " & toUnit & ": " & value & " shows " & shown & ", expected " & expected.ToString())
    End Sub
End Class
