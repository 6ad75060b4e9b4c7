''' <summary>
''' Drives the landing tab of frm_main as a user would and checks the weight limits, the crosswind
''' warnings and the speed output. EnterWind and SetLandingConfig select the landing tab and type
''' each value through TypeInto, so the form checks the text as it would when a box is left. Each
''' test opens and disposes its own window. In the speed test the steps build on one another, since
''' values typed earlier stay in the boxes.
''' </summary>
Public Class LandingTests
    Private Sub EnterWind(form As frm_main, runwayHeading As Decimal, windDirection As Decimal, windSpeed As Decimal, gusts As Decimal)
        form.tab_main.SelectedTab = form.tpg_landing_vspeeds
        MainWindow.TypeInto(form.nud_runway_heading, runwayHeading)
        MainWindow.TypeInto(form.nud_wind_direction, windDirection)
        MainWindow.TypeInto(form.nud_wind_speed, windSpeed)
        MainWindow.TypeInto(form.nud_gusts, gusts)
    End Sub

    ''' <summary>
    ''' Sets the 170 at 30000 kg: the type sets the weight limits, then the weight is typed.
    ''' </summary>
    Private Sub SetLandingConfig(form As frm_main)
        form.tab_main.SelectedTab = form.tpg_landing_vspeeds
        ' The type is chosen before the weight is typed, so the weight box already holds the 170's
        ' limits of 22000 to 37000 kg when 30000 arrives.
        form.dud_aircraft_type_landing.SelectedItem = "170"
        MainWindow.TypeInto(form.nud_landing_weight, 30000)
        form.btn_set_landing_config.PerformClick()
    End Sub

    <Fact>
    Public Sub LandingWeightTakesTheTypeLimitsAndSetLdgConfigAcceptsIt()
        Using form = MainWindow.Open()
            SetLandingConfig(form)
            Assert.Equal({22000D, 37000D}, {form.nud_landing_weight.Minimum, form.nud_landing_weight.Maximum})
            ' The progress bar mirrors the box: it has the same limits, and its value is the typed
            ' weight.
            Assert.Equal({22000, 37000, 30000}, {form.pgr_landing_weight.Minimum, form.pgr_landing_weight.Maximum, form.pgr_landing_weight.Value})
            Assert.Equal("LDG Config set!", form.lbl_landing_vspeed_output.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Runway 90 with wind from 120 is 30° off, so 20 kts gives 20 × sin 30° = 10 kts of crosswind,
    ''' the lowest band. Wind from 180 is square to the runway, so the crosswind equals the wind
    ''' speed, and the rows step through the bands at 15, 18, 20, 31, 38 and 39 kts.
    ''' </summary>
    <Theory>
    <InlineData(120, 20, "XWC = 10 kts. XW-Limit for" & vbNewLine & "contaminated RWY's not", "YellowGreen")>
    <InlineData(180, 15, "XWC = 15 kts. XW-Limit exceeded" & vbNewLine & "for RWY with Ice (no melting)" & vbNewLine & "or for CAT2 LDG (E170/E175)!", "OrangeRed")>
    <InlineData(180, 18, "XWC = 18 kts. XW-Limit exceeded" & vbNewLine & "for RWY with Ice (no melting)" & vbNewLine & "or for CAT2 LDG (E190/E195)!", "OrangeRed")>
    <InlineData(180, 20, "XWC = 20 kts." & vbNewLine & "XW-Limit exceeded for RWY with" & vbNewLine & "Standing Water or Slush!", "OrangeRed")>
    <InlineData(180, 31, "XWC = 31 kts." & vbNewLine & "XW-Limit exceeded for RWY with" & vbNewLine & "Compacted Snow!", "OrangeRed")>
    <InlineData(180, 38, "XWC = 38 kts." & vbNewLine & "XW-Limit exceeded for Wet RWY!", "OrangeRed")>
    <InlineData(180, 39, "XWC = 39 kts." & vbNewLine & "XW-Limit exceeded for Dry RWY!", "OrangeRed")>
    Public Sub ComputeWarnsOfTheCrosswindByItsBand(windDirection As Decimal, windSpeed As Decimal, warning As String, colour As String)
        Using form = MainWindow.Open()
            EnterWind(form, 90, windDirection, windSpeed, 0)
            form.btn_compute_landing_vspeeds.PerformClick()
            Assert.StartsWith(warning, form.lbl_wind_warning.Text)
            Assert.Equal(Color.FromName(colour), form.lbl_wind_warning.ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub ComputeLandingVSpeedsAddsTheWindIncrementToVref()
        Using form = MainWindow.Open()
            SetLandingConfig(form)
            EnterWind(form, 90, 120, 20, 0)
            form.btn_compute_landing_vspeeds.PerformClick()
            Assert.Equal("VAC F/2 = 131 VAC F/4 = 125 VFS = 141" & vbNewLine &
                         "VREF F/5 = 116      VREF F/Full = 111" & vbNewLine &
                         "VAPP F/5 = 124      VAPP F/Full = 119", form.lbl_landing_vspeed_output.Text)
            Assert.Equal(Color.MidnightBlue, form.lbl_landing_vspeed_output.ForeColor)

            ' Gusts of 25 raise both VAPP by 6 over the first run, for example 124 to 130.
            EnterWind(form, 90, 120, 20, 25)
            form.btn_compute_landing_vspeeds.PerformClick()
            Assert.EndsWith("VAPP F/5 = 130      VAPP F/Full = 125", form.lbl_landing_vspeed_output.Text)

            ' The config is set again so that the icing choice is part of it before computing. The
            ' gusts of 25 are still entered, so VAPP rises a further 5 to 135, and VREF rises 116
            ' to 121.
            form.cbx_icing_conditions.Checked = True
            form.btn_set_landing_config.PerformClick()
            form.btn_compute_landing_vspeeds.PerformClick()
            Assert.EndsWith("VREF F/5 = 121      VREF F/Full = 116" & vbNewLine &
                            "VAPP F/5 = 135      VAPP F/Full = 130", form.lbl_landing_vspeed_output.Text)

            ' Wind from 270 on runway 90 blows straight from behind, a 15 kts tailwind over the 10
            ' kts allowed, so the output label shows the refusal in OrangeRed instead of speeds.
            EnterWind(form, 90, 270, 15, 0)
            form.btn_compute_landing_vspeeds.PerformClick()
            Assert.Equal("Landing with a Tailwind Component >10 kts is not allowed!", form.lbl_landing_vspeed_output.Text)
            Assert.Equal(Color.OrangeRed, form.lbl_landing_vspeed_output.ForeColor)
        End Using
    End Sub
End Class
