''' <summary>
''' Checks the settings and takeoff tabs of frm_main. Unit choices relabel the inputs, each aircraft
''' type brings its flap list, and the type and units set the limits of each input and of its
''' progress bar. SetTakeoffConfig types each takeoff value and presses Set T/O Config; after that
''' the pressure altitude is shown and Compute gives the speeds for that config. Each test opens its
''' own window, so a type or unit chosen early in a test governs every value typed after it in that
''' test.
''' </summary>
Public Class SettingsAndTakeoffTests
    <Fact>
    Public Sub UnitChoicesChangeTheUnitLabelsAndBack()
        Using form = MainWindow.Open()
            Dim labels = {form.lbl_weight_unit_takeoff, form.lbl_weight_unit_landing, form.lbl_field_elevation_unit,
                          form.lbl_pressure_altitude_unit, form.lbl_pressure_unit, form.lbl_temperature_unit}
            ' The pressure altitude label follows the elevation choice, m or ft, as the fourth
            ' expected label shows.
            form.rbn_weight_lbs.PerformClick()
            form.rbn_elevation_m.PerformClick()
            form.rbn_pressure_inhg.PerformClick()
            form.rbn_temperature_f.PerformClick()
            Assert.Equal({"lbs", "lbs", "m", "m", "inHg", "°F"}, labels.Select(Function(l) l.Text))
            form.rbn_weight_kg.PerformClick()
            form.rbn_elevation_ft.PerformClick()
            form.rbn_pressure_hpa.PerformClick()
            form.rbn_temperature_c.PerformClick()
            Assert.Equal({"kg", "kg", "ft", "ft", "hPa", "°C"}, labels.Select(Function(l) l.Text))
        End Using
    End Sub

    <Fact>
    Public Sub EachTypeGivesItsFlapListWithOneSelected()
        Using form = MainWindow.Open()
            ' Each DownButton steps to the next type, 195 first. The 190 and 195 offer flaps 4, 3,
            ' 2, 1, the 175 and 170 only 4, 2, 1, and every change selects flap 1.
            For Each expected In {({"195", "4", "3", "2", "1"}), ({"190", "4", "3", "2", "1"}), ({"175", "4", "2", "1"}), ({"170", "4", "2", "1"})}
                form.dud_aircraft_type_takeoff.DownButton()
                Assert.Equal(expected(0), form.dud_aircraft_type_takeoff.Text)
                Assert.Equal(expected.Skip(1), form.dud_flap_setting.Items.Cast(Of String)())
                Assert.Equal("1", form.dud_flap_setting.SelectedItem)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub TakeoffInputsTakeTheLimitsOfTypeAndUnitAfterAChange()
        Using form = MainWindow.Open()
            form.dud_aircraft_type_takeoff.SelectedItem = "170"
            ' The first entry after the type is chosen brings in the 170's limits. The weight is
            ' typed again before the bar is checked.
            MainWindow.TypeInto(form.nud_takeoff_weight, 30000)
            Assert.Equal({24000D, 37500D}, {form.nud_takeoff_weight.Minimum, form.nud_takeoff_weight.Maximum})
            MainWindow.TypeInto(form.nud_takeoff_weight, 30000)
            Assert.Equal({24000, 37500, 30000}, {form.pgr_takeoff_weight.Minimum, form.pgr_takeoff_weight.Maximum, form.pgr_takeoff_weight.Value})
            form.rbn_weight_lbs.PerformClick()
            MainWindow.TypeInto(form.nud_takeoff_weight, 60000)
            Assert.Equal({52900D, 82600D}, {form.nud_takeoff_weight.Minimum, form.nud_takeoff_weight.Maximum})

            form.dud_aircraft_type_takeoff.SelectedItem = "190"
            MainWindow.TypeInto(form.nud_field_elevation, 500)
            MainWindow.TypeInto(form.nud_field_elevation, 500)
            Assert.Equal({-1240D, 10000D}, {form.nud_field_elevation.Minimum, form.nud_field_elevation.Maximum})
            ' The bar is shifted so that its minimum is zero: 500 − (−1240) = 1740 and 10000 −
            ' (−1240) = 11240.
            Assert.Equal({0, 11240, 1740}, {form.pgr_field_elevation.Minimum, form.pgr_field_elevation.Maximum, form.pgr_field_elevation.Value})

            form.rbn_pressure_inhg.PerformClick()
            MainWindow.TypeInto(form.nud_pressure, 29.92D)
            Assert.Equal({25.69D, 32.07D, 29.92D}, {form.nud_pressure.Minimum, form.nud_pressure.Maximum, form.nud_pressure.Value})
            ' The bar holds whole numbers, so the inHg limits and 29.92 appear rounded as 26, 32
            ' and 30.
            Assert.Equal({26, 32, 30}, {form.pgr_barometric_pressure.Minimum, form.pgr_barometric_pressure.Maximum, form.pgr_barometric_pressure.Value})

            form.rbn_temperature_f.PerformClick()
            MainWindow.TypeInto(form.nud_temperature, 59)
            Assert.Equal({-40D, 126D}, {form.nud_temperature.Minimum, form.nud_temperature.Maximum})
            ' The same shift as for elevation applies: 59 + 40 = 99 and 126 + 40 = 166.
            Assert.Equal({0, 166, 99}, {form.pgr_static_air_temperature.Minimum, form.pgr_static_air_temperature.Maximum, form.pgr_static_air_temperature.Value})
        End Using
    End Sub

    ''' <summary>
    ''' Types the takeoff inputs twice each, as limits follow a type or unit at the next change,
    ''' and sets the config.
    ''' </summary>
    Private Sub SetTakeoffConfig(form As frm_main, weight As Decimal, elevation As Decimal, pressure As Decimal, temperature As Decimal)
        form.tab_main.SelectedTab = form.tpg_takeoff_vspeeds
        For Each entry In {Tuple.Create(form.nud_takeoff_weight, weight), Tuple.Create(form.nud_field_elevation, elevation),
                           Tuple.Create(form.nud_pressure, pressure), Tuple.Create(form.nud_temperature, temperature)}
            MainWindow.TypeInto(entry.Item1, entry.Item2)
            MainWindow.TypeInto(entry.Item1, entry.Item2)
        Next
        form.btn_set_takeoff_config.PerformClick()
    End Sub

    <Fact>
    Public Sub SetTakeoffConfigComputesThePressureAltitudeAgainstTheCeiling()
        Using form = MainWindow.Open()
            form.tab_main.SelectedTab = form.tpg_takeoff_vspeeds
            ' No type has been chosen yet, so no flap is selected, and the config is refused with
            ' a prompt.
            form.btn_set_takeoff_config.PerformClick()
            Assert.Equal("Select T/O Flaps, please!", form.lbl_takeoff_vspeed_output.Text)

            form.dud_aircraft_type_takeoff.SelectedItem = "170"
            SetTakeoffConfig(form, 36500, 500, 1003, 15)
            ' 500 ft at 1003 hPa gives a pressure altitude of 780, below the ceiling, so the box
            ' keeps its normal Control background.
            Assert.Equal("780", form.tbx_pressure_altitude_output.Text)
            Assert.Equal(Color.FromKnownColor(KnownColor.Control), form.tbx_pressure_altitude_output.BackColor)
            Assert.Equal("T/O Config set!", form.lbl_takeoff_vspeed_output.Text)

            ' After the switch to metres the output is in metres too. 200 m gives 285, while 2438
            ' m gives 2523, which passes the ceiling and turns the box OrangeRed.
            form.rbn_elevation_m.PerformClick()
            SetTakeoffConfig(form, 36500, 200, 1003, 15)
            Assert.Equal("285", form.tbx_pressure_altitude_output.Text)
            SetTakeoffConfig(form, 36500, 2438, 1003, 15)
            Assert.Equal("2523", form.tbx_pressure_altitude_output.Text)
            Assert.Equal(Color.OrangeRed, form.tbx_pressure_altitude_output.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub ComputeTakeoffVSpeedsReadsTheRowOfTheConvertedConfig()
        Using form = MainWindow.Open()
            form.dud_aircraft_type_takeoff.SelectedItem = "170"
            SetTakeoffConfig(form, 36500, 500, 1003, 15)
            form.btn_compute_takeoff_vspeeds.PerformClick()
            Assert.Equal("V1= 132   VR= 134   V2= 139   VFS = 160", form.lbl_takeoff_vspeed_output.Text)
            Assert.Equal(Color.MidnightBlue, form.lbl_takeoff_vspeed_output.ForeColor)

            form.tab_main.SelectedTab = form.tpg_settings
            ' All four units are switched, so the next config is entered wholly in lbs, m, inHg
            ' and °F.
            For Each choice In {form.rbn_weight_lbs, form.rbn_elevation_m, form.rbn_pressure_inhg, form.rbn_temperature_f}
                choice.PerformClick()
            Next
            ' These values match the first config in the new units, 59 °F being 15 °C and 152 m
            ' about 500 ft, so the speeds must equal the ones read before.
            SetTakeoffConfig(form, 80500, 152, 29.62D, 59)
            form.btn_compute_takeoff_vspeeds.PerformClick()
            Assert.Equal("V1= 132   VR= 134   V2= 139   VFS = 160", form.lbl_takeoff_vspeed_output.Text)

            ' Raising the elevation to 2438 m, which passed the ceiling above, makes Compute
            ' refuse the config in OrangeRed instead of giving speeds.
            SetTakeoffConfig(form, 80500, 2438, 29.62D, 59)
            form.btn_compute_takeoff_vspeeds.PerformClick()
            Assert.Equal("This T/O Config is not allowed!", form.lbl_takeoff_vspeed_output.Text)
            Assert.Equal(Color.OrangeRed, form.lbl_takeoff_vspeed_output.ForeColor)
        End Using
    End Sub
End Class
