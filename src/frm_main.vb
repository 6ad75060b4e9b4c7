''' <summary>
''' Collects takeoff and landing inputs in mixed units, converts them to feet, hectopascals, degrees
''' Celsius and kilograms, and looks up speeds for the chosen type in an .accdb database through the
''' ACE OLE DB provider. The unit radio buttons only retitle labels, and the ValueChanged handlers
''' reset each input's range and mirror it on a progress bar. The two set-config buttons store the
''' converted values in form-level fields. The two compute buttons later pass those fields as query
''' parameters, so a set button must be clicked before its compute button or the query sees stale or
''' default values. Wind data is not stored but read directly when landing speeds are computed, and
''' it adds an increment to each reference speed.
''' </summary>
Public Class frm_main

    '----------------------------------------------------------------------------------------------------------------------
    'EVENTS FOR RBN_WEIGHT_LBS,FT,INCHG DIRECTION SELECTOR AND RBN_TEMPERATURE_C,F DECLARATION!
    '----------------------------------------------------------------------------------------------------------------------
    Sub rbn_weight_lbs_CheckedChanged(sender As Object, e As EventArgs) Handles rbn_weight_lbs.CheckedChanged
        ' Tests Enabled rather than Checked, so the assignment also runs while this button is
        ' being unchecked as its partner gets checked. Both set-config handlers read these label
        ' texts to decide whether to apply the pound-to-kilogram factor.
        If rbn_weight_lbs.Enabled = True Then
            lbl_weight_unit_takeoff.Text = "lbs"
            lbl_weight_unit_landing.Text = "lbs"
        End If
    End Sub
    ''' <summary>
    ''' With "kg" on the labels, both set-config handlers take the weight as kilograms and only
    ''' round it.
    ''' </summary>
    Sub rbn_weight_kg_CheckedChanged(sender As Object, e As EventArgs) Handles rbn_weight_kg.CheckedChanged
        If rbn_weight_kg.Enabled = True Then
            lbl_weight_unit_takeoff.Text = "kg"
            lbl_weight_unit_landing.Text = "kg"
        End If
    End Sub
    ''' <summary>
    ''' The elevation and pressure altitude labels both follow this pair.
    ''' btn_set_takeoff_config_Click picks its pressure altitude branch from the pressure altitude
    ''' label text, while its field elevation conversion reads the radio buttons directly.
    ''' </summary>
    Sub rbn_elevation_ft_CheckedChanged(sender As Object, e As EventArgs) Handles rbn_elevation_ft.CheckedChanged
        If rbn_elevation_ft.Enabled = True Then
            lbl_field_elevation_unit.Text = "ft"
            lbl_pressure_altitude_unit.Text = "ft"
        End If
    End Sub
    ''' <summary>
    ''' A label text of "m" sends the pressure altitude calculation into its metric branch, which
    ''' displays metres but still stores a feet value for the lookup.
    ''' </summary>
    Sub rbn_elevation_m_CheckedChanged(sender As Object, e As EventArgs) Handles rbn_elevation_m.CheckedChanged
        If rbn_elevation_m.Enabled = True Then
            lbl_field_elevation_unit.Text = "m"
            lbl_pressure_altitude_unit.Text = "m"
        End If
    End Sub
    ''' <summary>
    ''' Only the label changes here. nud_pressure takes its range from rbn_pressure_hpa.Checked the
    ''' next time its value changes, and the set-config conversion reads rbn_pressure_inhg.
    ''' </summary>
    Sub rbn_pressure_hpa_CheckedChanged(sender As Object, e As EventArgs) Handles rbn_pressure_hpa.CheckedChanged
        If rbn_pressure_hpa.Enabled = True Then
            lbl_pressure_unit.Text = "hPa"
        End If
    End Sub
    ''' <summary>
    ''' The pressure conversion in btn_set_takeoff_config_Click reads rbn_pressure_inhg.Checked, not
    ''' this label.
    ''' </summary>
    Sub rbn_pressure_inhg_CheckedChanged(sender As Object, e As EventArgs) Handles rbn_pressure_inhg.CheckedChanged
        If rbn_pressure_inhg.Enabled = True Then
            lbl_pressure_unit.Text = "inHg"
        End If
    End Sub
    ''' <summary>
    ''' The temperature label text, not the radio button, decides whether
    ''' btn_set_takeoff_config_Click converts from Fahrenheit.
    ''' </summary>
    Sub rbn_temperature_c_CheckedChanged(sender As Object, e As EventArgs) Handles rbn_temperature_c.CheckedChanged
        If rbn_temperature_c.Enabled = True Then
            lbl_temperature_unit.Text = "°C"
        End If
    End Sub
    ''' <summary>
    ''' The string "°F" must stay identical to the one compared in btn_set_takeoff_config_Click, or
    ''' a Fahrenheit value is taken as Celsius.
    ''' </summary>
    Sub rbn_temperature_f_CheckedChanged(sender As Object, e As EventArgs) Handles rbn_temperature_f.CheckedChanged
        If rbn_temperature_f.Enabled = True Then
            lbl_temperature_unit.Text = "°F"
        End If
    End Sub
    '----------------------------------------------------------------------------------------------------------------------
    '----------------------------------------------------------------------------------------------------------------------


    '----------------------------------------------------------------------------------------------------------------------
    'LIMITS FOR NUD_TAKEOFF_WEIGHT & PROGRESSBAR ESTABLISHING EVENT
    '----------------------------------------------------------------------------------------------------------------------
    Dim to_aircraft_id_string As String
    ''' <summary>
    ''' A Byte holds the type numbers 170 to 195. It stays 0 until a type is chosen, and 0 matches
    ''' no Case in the Selects below, so limits and weights keep their earlier values.
    ''' </summary>
    Dim to_aircraft_id As Byte
    ''' <summary>
    ''' CByte throws if the text is not a whole number from 0 to 255. For any number other than the
    ''' four types, the selection stays cleared and the old flap list remains.
    ''' </summary>
    Sub dud_to_aircraft_type_SelectedItemChanged(sender As Object, e As EventArgs) Handles dud_aircraft_type_takeoff.SelectedItemChanged

        ' Both forms are kept. The elevation handler and the pressure altitude colour check switch
        ' on the text, while the weight rounding and the lookup use the byte.
        to_aircraft_id_string = dud_aircraft_type_takeoff.Text
        to_aircraft_id = CByte(to_aircraft_id_string)
        ' Each Case then rebuilds the flap list: three settings for 170 and 175, four for 190 and
        ' 195. "1" is preselected so a flap value exists without user action.
        dud_flap_setting.SelectedIndex = -1
        Select Case to_aircraft_id
            Case 170
                dud_flap_setting.Items.Clear()
                dud_flap_setting.Items.AddRange(New String() {"4", "2", "1"})
                dud_flap_setting.SelectedItem = "1"
            Case 175
                dud_flap_setting.Items.Clear()
                dud_flap_setting.Items.AddRange(New String() {"4", "2", "1"})
                dud_flap_setting.SelectedItem = "1"
            Case 190
                dud_flap_setting.Items.Clear()
                dud_flap_setting.Items.AddRange(New String() {"4", "3", "2", "1"})
                dud_flap_setting.SelectedItem = "1"
            Case 195
                dud_flap_setting.Items.Clear()
                dud_flap_setting.Items.AddRange(New String() {"4", "3", "2", "1"})
                dud_flap_setting.SelectedItem = "1"
        End Select
    End Sub
    ''' <summary>
    ''' Limits are reapplied on every value change rather than on a type or unit change, so a new
    ''' type or unit takes effect only after the value next changes. Setting Minimum or Maximum
    ''' clamps Value into the new range, which can raise this handler again before it returns.
    ''' </summary>
    Sub nud_takeoff_weight_ValueChanged(sender As Object, e As EventArgs) Handles nud_takeoff_weight.ValueChanged
        ' Each type has a kilogram pair and a pound pair of limits. The pound figures are the
        ' kilogram ones times about 2.2046; for example, 24000 kg is about 52910 lbs, shown as
        ' 52900.
        Select Case to_aircraft_id
            Case 170
                If rbn_weight_kg.Checked = True Then
                    nud_takeoff_weight.Minimum = 24000
                    nud_takeoff_weight.Maximum = 37500
                    nud_takeoff_weight.Increment = 100
                Else
                    nud_takeoff_weight.Minimum = 52900
                    nud_takeoff_weight.Maximum = 82600
                    nud_takeoff_weight.Increment = 100
                End If
            Case 175
                If rbn_weight_kg.Checked = True Then
                    nud_takeoff_weight.Minimum = 24000
                    nud_takeoff_weight.Maximum = 39000
                    nud_takeoff_weight.Increment = 100
                Else
                    nud_takeoff_weight.Minimum = 52900
                    nud_takeoff_weight.Maximum = 86000
                    nud_takeoff_weight.Increment = 100
                End If
            Case 190
                If rbn_weight_kg.Checked = True Then
                    nud_takeoff_weight.Minimum = 30000
                    nud_takeoff_weight.Maximum = 52000
                    nud_takeoff_weight.Increment = 100
                Else
                    nud_takeoff_weight.Minimum = 66100
                    nud_takeoff_weight.Maximum = 114600
                    nud_takeoff_weight.Increment = 100
                End If
            Case 195
                If rbn_weight_kg.Checked = True Then
                    nud_takeoff_weight.Minimum = 30000
                    nud_takeoff_weight.Maximum = 52000
                    nud_takeoff_weight.Increment = 100
                Else
                    nud_takeoff_weight.Minimum = 66100
                    nud_takeoff_weight.Maximum = 114600
                    nud_takeoff_weight.Increment = 100
                End If
        End Select

        ' The bar copies the control's range after any clamping, so the Value it receives lies
        ' inside Minimum..Maximum. Assigning Value before the range could raise
        ' ArgumentOutOfRangeException.
        pgr_takeoff_weight.Minimum = nud_takeoff_weight.Minimum
        pgr_takeoff_weight.Maximum = nud_takeoff_weight.Maximum
        pgr_takeoff_weight.Step = 100
        pgr_takeoff_weight.Value = nud_takeoff_weight.Value
    End Sub
    '----------------------------------------------------------------------------------------------------------------------

    'LIMITS FOR NUD_LANDING_WEIGHT
    '----------------------------------------------------------------------------------------------------------------------


    Dim ldg_aircraft_id_string As String
    Dim ldg_aircraft_id As Byte
    Dim progress_bar As Double
    ''' <summary>
    ''' Unlike takeoff, landing limits are set when the type changes, using rbn_weight_kg at that
    ''' moment. Switching units later keeps the old numeric range until another type is selected.
    ''' nud_landing_weight_ValueChanged only mirrors the range on its bar.
    ''' </summary>
    Sub dud_aircraft_type_landing_SelectedItemChanged(sender As Object, e As EventArgs) Handles dud_aircraft_type_landing.SelectedItemChanged

        ldg_aircraft_id_string = dud_aircraft_type_landing.Text
        ' CByte throws for text outside 0..255. The byte also becomes the first query parameter in
        ' btn_compute_landing_vspeeds_Click.
        ldg_aircraft_id = CByte(ldg_aircraft_id_string)
        Select Case ldg_aircraft_id
            Case 170
                If rbn_weight_kg.Checked = True Then
                    nud_landing_weight.Minimum = 22000
                    nud_landing_weight.Maximum = 37000
                    nud_landing_weight.Increment = 100
                Else
                    nud_landing_weight.Minimum = 48500
                    nud_landing_weight.Maximum = 81500
                    nud_landing_weight.Increment = 100
                End If
            Case 175
                If rbn_weight_kg.Checked = True Then
                    nud_landing_weight.Minimum = 21000
                    nud_landing_weight.Maximum = 38000
                    nud_landing_weight.Increment = 100
                Else
                    nud_landing_weight.Minimum = 46300
                    nud_landing_weight.Maximum = 83800
                    nud_landing_weight.Increment = 100
                End If
            Case 190
                If rbn_weight_kg.Checked = True Then
                    nud_landing_weight.Minimum = 29000
                    nud_landing_weight.Maximum = 52000
                    nud_landing_weight.Increment = 100
                Else
                    nud_landing_weight.Minimum = 63900
                    nud_landing_weight.Maximum = 114600
                    nud_landing_weight.Increment = 100
                End If
            Case 195
                If rbn_weight_kg.Checked = True Then
                    nud_landing_weight.Minimum = 28000
                    nud_landing_weight.Maximum = 52000
                    nud_landing_weight.Increment = 100
                Else
                    nud_landing_weight.Minimum = 61700
                    nud_landing_weight.Maximum = 114600
                    nud_landing_weight.Increment = 100
                End If
        End Select
    End Sub
    ''' <summary>
    ''' The range is copied before Value, so the bar never holds a value outside its limits.
    ''' </summary>
    Sub nud_landing_weight_ValueChanged(sender As Object, e As EventArgs) Handles nud_landing_weight.ValueChanged
        pgr_landing_weight.Minimum = nud_landing_weight.Minimum
        pgr_landing_weight.Maximum = nud_landing_weight.Maximum
        pgr_landing_weight.Step = 100
        pgr_landing_weight.Value = nud_landing_weight.Value
    End Sub
    '----------------------------------------------------------------------------------------------------------------------

    'LIMITS FOR NUD_FIELD_ELEVATION & PROGRESSBAR ESTABLISHING EVENT
    '----------------------------------------------------------------------------------------------------------------------
    Sub nud_field_elevation_ValueChanged(sender As Object, e As EventArgs) Handles nud_field_elevation.ValueChanged
        ' Feet and metre limits describe the same boundaries: -1240 ft is about -378 m, and 8000 ×
        ' 0.3048 = 2438.4 m. The upper limit comes from the takeoff type text, so with no takeoff
        ' type chosen Maximum keeps its earlier value.
        If rbn_elevation_ft.Checked = True Then
            nud_field_elevation.Minimum = -1240.0
            nud_field_elevation.Increment = 1
            Select Case to_aircraft_id_string
                Case "170"
                    nud_field_elevation.Maximum = 8000.0
                Case "175"
                    nud_field_elevation.Maximum = 8000.0
                Case "190"
                    nud_field_elevation.Maximum = 10000.0
                Case "195"
                    nud_field_elevation.Maximum = 10000.0
            End Select
        Else
            nud_field_elevation.Minimum = -378.0
            nud_field_elevation.Increment = 1
            Select Case to_aircraft_id_string
                Case "170"
                    nud_field_elevation.Maximum = 2438.0
                Case "175"
                    nud_field_elevation.Maximum = 2438.0
                Case "190"
                    nud_field_elevation.Maximum = 3048.0
                Case "195"
                    nud_field_elevation.Maximum = 3048.0
            End Select
        End If

        ' ProgressBar does not accept a negative Minimum, so the bar is shifted to start at 0. For
        ' example, in feet for type 190, Maximum = 1240 + 10000 = 11240, and an elevation of 500
        ' ft shows as 500 + 1240 = 1740.
        pgr_field_elevation.Minimum = 0
        pgr_field_elevation.Maximum = (nud_field_elevation.Minimum * -1) + nud_field_elevation.Maximum
        pgr_field_elevation.Value = nud_field_elevation.Value - nud_field_elevation.Minimum
    End Sub
    '----------------------------------------------------------------------------------------------------------------------

    'LIMITS FOR NUD_PRESSURE & PROGRESSBAR ESTABLISHING EVENT
    '----------------------------------------------------------------------------------------------------------------------
    Sub nud_pressure_ValueChanged(sender As Object, e As EventArgs) Handles nud_pressure.ValueChanged
        ' 870 to 1086 hPa is the same span as 25.69 to 32.07 inHg (870 / 33.86389 ≈ 25.69). The
        ' inHg mode uses two decimals and 0.01 steps.
        If rbn_pressure_hpa.Checked = True Then
            nud_pressure.Minimum = 870
            nud_pressure.Maximum = 1086
            nud_pressure.Increment = 1
            nud_pressure.DecimalPlaces = 0
        Else
            nud_pressure.Minimum = 25.69
            nud_pressure.Maximum = 32.07
            nud_pressure.Increment = 0.01
            nud_pressure.DecimalPlaces = 2
        End If

        ' ProgressBar limits are integers, so the decimal inHg values are converted on assignment;
        ' for example, a reading of 29.92 shows as 30.
        pgr_barometric_pressure.Minimum = nud_pressure.Minimum
        pgr_barometric_pressure.Maximum = nud_pressure.Maximum
        pgr_barometric_pressure.Value = nud_pressure.Value
        pgr_barometric_pressure.Step = 0
    End Sub
    '----------------------------------------------------------------------------------------------------------------------

    'LIMITS FOR NUD_TEMPERATURE & PROGRESSBAR ESTABLISHING EVENT
    '----------------------------------------------------------------------------------------------------------------------
    Sub nud_temperature_ValueChanged(sender As Object, e As EventArgs) Handles nud_temperature.ValueChanged
        ' Both units start at -40, where Celsius and Fahrenheit agree. 52 °C is 125.6 °F, hence
        ' the upper limit of 126.
        If rbn_temperature_c.Checked = True Then
            nud_temperature.Minimum = -40
            nud_temperature.Maximum = 52
            nud_temperature.Increment = 1
        Else
            nud_temperature.Minimum = -40
            nud_temperature.Maximum = 126
            nud_temperature.Increment = 1
        End If

        ' Uses the same zero-based shift as elevation: in Celsius, Maximum = 40 + 52 = 92, and 15
        ' °C shows as 55.
        pgr_static_air_temperature.Minimum = 0
        pgr_static_air_temperature.Maximum = (nud_temperature.Minimum * -1) + nud_temperature.Maximum
        pgr_static_air_temperature.Value = nud_temperature.Value - nud_temperature.Minimum
    End Sub
    '----------------------------------------------------------------------------------------------------------------------

    'COMMAND BUTTON CLICK EVENT FOR BTN_SET_TAKEOFF_CONFIG
    '----------------------------------------------------------------------------------------------------------------------
    Dim field_elevation As Integer
    ''' <summary>
    ''' These form-level fields hold the results of btn_set_takeoff_config_Click and persist between
    ''' clicks, so btn_compute_takeoff_Click uses whatever the last set click stored.
    ''' </summary>
    Dim field_elevation_input_ft As Integer
    Dim field_elevation_input_m As Integer
    Dim pressure_altitude As Integer
    Dim pressure_altitude_ft As Integer
    Dim pressure_altitude_m As Integer
    Dim barometric_pressure As Double
    Dim barometric_pressure_input_hpa As Double
    Dim barometric_pressure_input_inhg As Double
    ''' <summary>
    ''' flaps_id is filled from the flap control's text by implicit conversion. An empty or
    ''' non-numeric text throws, and the set handler catches it.
    ''' </summary>
    Dim flaps_id As Long
    Dim takeoffmode_id As Byte
    Dim static_air_temperature As Double
    Dim static_air_temperature_input_c As Double
    Dim static_air_temperature_input_f As Double
    ''' <summary>
    ''' to_weight holds kilograms rounded to the step used for the type, which is the value the
    ''' lookup compares exactly.
    ''' </summary>
    Dim to_weight As Double
    Dim to_weight_input_kg As Double
    Dim to_weight_input_lbs As Double
    ''' <summary>
    ''' Converts every takeoff input into the units used by the database lookup and stores the
    ''' results in the fields above. It does not query the database itself.
    ''' </summary>
    Sub btn_set_takeoff_config_Click(sender As Object, e As EventArgs) Handles btn_set_takeoff_config.Click

        'EVALUATION OF FIELD ELEVATION & CONVERSION
        If rbn_elevation_m.Checked = True Then
            field_elevation_input_m = Convert.ToInt32(nud_field_elevation.Value)
            ' One metre is taken as 3.2808 ft, so 300 m gives 984.24, rounded to 984. Math.Round
            ' rounds exact halves to the nearest even number.
            field_elevation = Math.Round(field_elevation_input_m * 3.2808, 0)
        Else
            field_elevation_input_ft = Convert.ToInt32(nud_field_elevation.Value)
            field_elevation = field_elevation_input_ft
        End If

        'EVALUATION OF BAROMETRIC PRESSURE & CONVERSION
        If rbn_pressure_inhg.Checked = True Then
            barometric_pressure_input_inhg = Convert.ToDouble(nud_pressure.Value)
            ' For example, 29.92 inHg × 33.86389 = 1013.21, rounded to 1013 hPa.
            barometric_pressure = Math.Round(barometric_pressure_input_inhg * 33.86389, 0)
        Else
            barometric_pressure_input_hpa = Convert.ToDouble(nud_pressure.Value)
            barometric_pressure = barometric_pressure_input_hpa
        End If

        'CALCULATION OF PRESSURE ALTITUDE AND DECLARATION OF PA_ID
        If lbl_pressure_altitude_unit.Text = "m" Then
            ' Pressure altitude adds 28 ft per hPa below 1013. In feet, 1000 ft at 1003 hPa gives
            ' 1000 + 10 × 28 = 1280. The metric branch turns the 28 ft offset into metres with
            ' 0.3048, so 300 m at 1003 hPa gives 300 + 85.3 = 385.
            pressure_altitude_m = Math.Round(field_elevation_input_m + (1013 - barometric_pressure) * 28 * 0.3048)
            tbx_pressure_altitude_output.Text = pressure_altitude_m
            ' The lookup always uses the feet value, whatever unit is displayed; for example, 385
            ' m becomes 1263 ft.
            pressure_altitude = Math.Round(pressure_altitude_m * 3.2808, 0)
            ' Each branch clears the other unit's field, so the check below ignores an earlier config
            ' in that unit.
            pressure_altitude_ft = 0
        Else
            pressure_altitude_ft = Math.Round(field_elevation_input_ft + (1013 - barometric_pressure) * 28)
            tbx_pressure_altitude_output.Text = pressure_altitude_ft
            pressure_altitude = pressure_altitude_ft
            pressure_altitude_m = 0
        End If

        'TEXTBOX CHANGES BACKGROUND-COLOR FOR PRESSURE ALTITUDE OUTPUT IF OUTSIDE LIMIT
        Select Case to_aircraft_id_string
            ' Uses the same limits as the elevation ranges: 8000 ft or 2438 m for 170 and 175, and
            ' 10000 ft or 3048 m for 190 and 195. Only one unit field is non-zero after the branch
            ' above, so the Or effectively tests the unit just computed. The colour is a warning
            ' only; the values are still stored.
            Case "170"
                If pressure_altitude_ft > 8000 Or pressure_altitude_m > 2438 Then
                    tbx_pressure_altitude_output.BackColor = Color.OrangeRed
                Else
                    tbx_pressure_altitude_output.BackColor = Color.FromKnownColor(KnownColor.Control)
                End If
            Case "175"
                If pressure_altitude_ft > 8000 Or pressure_altitude_m > 2438 Then
                    tbx_pressure_altitude_output.BackColor = Color.OrangeRed
                Else
                    tbx_pressure_altitude_output.BackColor = Color.FromKnownColor(KnownColor.Control)
                End If
            Case "190"
                If pressure_altitude_ft > 10000 Or pressure_altitude_m > 3048 Then
                    tbx_pressure_altitude_output.BackColor = Color.OrangeRed
                Else
                    tbx_pressure_altitude_output.BackColor = Color.FromKnownColor(KnownColor.Control)
                End If
            Case "195"
                If pressure_altitude_ft > 10000 Or pressure_altitude_m > 3048 Then
                    tbx_pressure_altitude_output.BackColor = Color.OrangeRed
                Else
                    tbx_pressure_altitude_output.BackColor = Color.FromKnownColor(KnownColor.Control)
                End If
        End Select


        'CONVERSION OF STATIC AIR TEMPERATURE IF NECESERRY AND EVALUATION
        If lbl_temperature_unit.Text = "°F" Then
            ' Celsius is the lookup unit, so 100 °F gives (100 − 32) × 5 / 9 = 37.78, rounded to
            ' 38.
            static_air_temperature_input_f = Convert.ToDouble(nud_temperature.Value)
            static_air_temperature = Math.Round((static_air_temperature_input_f - 32) * 5 / 9, 0)
        Else
            static_air_temperature_input_c = Convert.ToDouble(nud_temperature.Value)
            static_air_temperature = static_air_temperature_input_c
        End If

        'CONVERSION OF WEIGHT IF NECESSARY AND EVALUATION
        If lbl_weight_unit_takeoff.Text = "lbs" Then
            ' Weight is rounded to the nearest 500 kg for 170 and 175 and to the nearest 1000 kg
            ' for 190 and 195. For example, 80000 lbs × 0.45359237 = 36287.4 kg. For type 170 that
            ' is /500 = 72.57 → 73 → 36500, and for type 190 it is /1000 = 36.29 → 36 → 36000.
            to_weight_input_lbs = Convert.ToDouble(nud_takeoff_weight.Value)
            Select Case to_aircraft_id
                Case 170
                    to_weight = Math.Round(((to_weight_input_lbs * 0.45359237) / 500), 0) * 500
                Case 175
                    to_weight = Math.Round(((to_weight_input_lbs * 0.45359237) / 500), 0) * 500
                Case 190
                    to_weight = Math.Round(((to_weight_input_lbs * 0.45359237) / 1000), 0) * 1000
                Case 195
                    to_weight = Math.Round(((to_weight_input_lbs * 0.45359237) / 1000), 0) * 1000
            End Select
        Else
            ' Kilogram input uses the same steps without conversion. Because halves round to even,
            ' 36500 kg for type 190 gives 36.5 → 36 → 36000, while 37500 kg gives 38000.
            to_weight_input_kg = Convert.ToDouble(nud_takeoff_weight.Value)
            Select Case to_aircraft_id
                Case 170
                    to_weight = Math.Round((to_weight_input_kg / 500), 0) * 500
                Case 175
                    to_weight = Math.Round((to_weight_input_kg / 500), 0) * 500
                Case 190
                    to_weight = Math.Round((to_weight_input_kg / 1000), 0) * 1000
                Case 195
                    to_weight = Math.Round((to_weight_input_kg / 1000), 0) * 1000
            End Select
        End If

        'EXCEPTION FOR FLAP SETTING (FORGOTTEN SELECTION)
        Try
            ' Assigning text to a Long converts implicitly and throws when the flap text is not
            ' numeric. Convert.ToByte also throws for a takeoff mode outside 0..255. In either
            ' case the message turns red instead of the handler stopping.
            flaps_id = dud_flap_setting.Text
            takeoffmode_id = Convert.ToByte(nud_takeoff_mode.Value)
        Catch ex As Exception
            lbl_takeoff_vspeed_output.ForeColor = Color.OrangeRed
            lbl_takeoff_vspeed_output.Text = "Select T/O Flaps, please!"
        End Try

        ' The success message requires a positive pressure and a takeoff weight of at least 24000
        ' kg, the lowest kilogram minimum among the takeoff ranges. Both values are checked after
        ' conversion.
        If barometric_pressure > 0 And to_weight >= 24000 Then
            lbl_takeoff_vspeed_output.ForeColor = Color.YellowGreen
            lbl_takeoff_vspeed_output.Text = "T/O Config set!"
        End If
    End Sub
    '----------------------------------------------------------------------------------------------------------------------
    'COMMAND BUTTON CLICK EVENT FOR BTN_SET_LANDING_CONFIG
    '----------------------------------------------------------------------------------------------------------------------
    Dim ldg_weight As Double
    ''' <summary>
    ''' These landing results persist between clicks for btn_compute_landing_vspeeds_Click, in the
    ''' same way as the takeoff fields.
    ''' </summary>
    Dim ldg_weight_input_kg As Double
    Dim ldg_weight_input_lbs As Double
    ''' <summary>
    ''' Bound as a Boolean parameter against the icing column of the landing table.
    ''' </summary>
    Dim icing_conditions As Boolean

    ''' <summary>
    ''' Each of the four types rounds landing weight to the nearest 1000 kg. For example, 60000 lbs
    ''' × 0.45359237 = 27215.5 kg, /1000 = 27.2 → 27 → 27000.
    ''' </summary>
    Sub btn_set_landing_config_Click(sender As Object, e As EventArgs) Handles btn_set_landing_config.Click

        'CONVERSION OF WEIGHT IF NECESSARY AND EVALUATION
        If lbl_weight_unit_landing.Text = "lbs" Then
            ldg_weight_input_lbs = Convert.ToDouble(nud_landing_weight.Value)
            Select Case ldg_aircraft_id
                Case 170
                    ldg_weight = Math.Round(((ldg_weight_input_lbs * 0.45359237) / 1000), 0) * 1000
                Case 175
                    ldg_weight = Math.Round(((ldg_weight_input_lbs * 0.45359237) / 1000), 0) * 1000
                Case 190
                    ldg_weight = Math.Round(((ldg_weight_input_lbs * 0.45359237) / 1000), 0) * 1000
                Case 195
                    ldg_weight = Math.Round(((ldg_weight_input_lbs * 0.45359237) / 1000), 0) * 1000
            End Select
        Else
            ldg_weight_input_kg = Convert.ToDouble(nud_landing_weight.Value)

            Select Case ldg_aircraft_id
                Case 170
                    ldg_weight = Math.Round((ldg_weight_input_kg / 1000), 0) * 1000
                Case 175
                    ldg_weight = Math.Round((ldg_weight_input_kg / 1000), 0) * 1000
                Case 190
                    ldg_weight = Math.Round((ldg_weight_input_kg / 1000), 0) * 1000
                Case 195
                    ldg_weight = Math.Round((ldg_weight_input_kg / 1000), 0) * 1000
            End Select
        End If

        ' 21000 kg is the lowest kilogram landing minimum (type 175). A lower rounded weight
        ' leaves the earlier message unchanged.
        If ldg_weight >= 21000 Then
            lbl_landing_vspeed_output.ForeColor = Color.YellowGreen
            lbl_landing_vspeed_output.Text = "LDG Config set!"
        End If

        ' The checkbox state is copied only on this click, so toggling it later has no effect on
        ' the computed speeds until the set button is clicked again.
        If cbx_icing_conditions.Checked = True Then
            icing_conditions = True
        Else
            icing_conditions = False
        End If
    End Sub
    '----------------------------------------------------------------------------------------------------------------------
    'COMMAND BUTTON CLICK EVENT FOR BTN_COMPUTE_TAKEOFF_VSPEEDS
    '----------------------------------------------------------------------------------------------------------------------
    Sub btn_compute_takeoff_Click(sender As Object, e As EventArgs) Handles btn_compute_takeoff_vspeeds.Click
        ' This is the altitude lookup key. An altitude above the type's limit is replaced by a
        ' fixed key just above it (8501 or 10501), so the query uses that key instead of the raw
        ' figure. With no type selected it stays 0.
        Dim pressure_altitude_id As Integer

        'EVALUATION OF V-SPEEDS AVAILABILITY
        Select Case to_aircraft_id
            Case 170
                If pressure_altitude <= 8000 Then
                    pressure_altitude_id = pressure_altitude
                Else
                    pressure_altitude_id = 8501
                End If
            Case 175
                If pressure_altitude <= 8000 Then
                    pressure_altitude_id = pressure_altitude
                Else
                    pressure_altitude_id = 8501
                End If
            Case 190
                If pressure_altitude <= 10000 Then
                    pressure_altitude_id = pressure_altitude
                Else
                    pressure_altitude_id = 10501
                End If
            Case 195
                If pressure_altitude <= 10000 Then
                    pressure_altitude_id = pressure_altitude
                Else
                    pressure_altitude_id = 10501
                End If
        End Select

        'READING OUT V-SPEEDS FROM DATABASE/DIRECTORY WITH OLEDB.JET.OLEDB
        Dim myConnection = New System.Data.OleDb.OleDbConnection
        Dim myCommand = New System.Data.OleDb.OleDbCommand
        ' OleDb binds parameters by position, not by name, so these six calls must stay in the
        ' same order as the @ placeholders in the WHERE clause: aircraft, flaps, mode, altitude,
        ' temperature, weight.
        myCommand.Parameters.AddWithValue("to_aircraft_id", to_aircraft_id)
        myCommand.Parameters.AddWithValue("flaps_id", flaps_id)
        myCommand.Parameters.AddWithValue("takeoffmode_id", takeoffmode_id)
        myCommand.Parameters.AddWithValue("pressure_altitude", pressure_altitude_id)
        myCommand.Parameters.AddWithValue("static_air_temperature", static_air_temperature)
        myCommand.Parameters.AddWithValue("to_weight", to_weight)
        ' |DataDirectory| is replaced at run time by the application's data directory, so the
        ' database file is looked for there.
        myConnection.ConnectionString = _
            "Provider=Microsoft.ACE.OLEDB.12.0;" & _
            "Data Source=|DataDirectory|performance_database_v2.accdb;" & _
            "Persist Security Info=True;" & _
            "Jet OLEDB:Database Password=<DB_PASSWORD>"

        myCommand.Connection = myConnection
        ' Every WHERE test is an equality, so a row is returned only when each converted and
        ' rounded value matches a stored one exactly. The WHERE also tests columns from both
        ' joined tables, so rows without a matching speed record are filtered out.
        myCommand.CommandText = _
            "SELECT tblStaticAirTemperatureRangeSelection.bytAircraftID, tblStaticAirTemperatureRangeSelection.lngFlapsID, tblStaticAirTemperatureRangeSelection.bytTakeOffModeID, tblPressureAltitude.intPressureAltitude, " & _
            "tblStaticAirTemperatureRangeSelection.dblStaticAirTemperature_C, tblTakeOffSpeedSelection.dblWeight_kg, tblTakeOffSpeedSelection.dblV1, tblTakeOffSpeedSelection.dblVR, tblTakeOffSpeedSelection.dblV2, " & _
            "tblTakeOffSpeedSelection.dblVFS " & _
            "FROM " & _
            "(tblStaticAirTemperatureRangeSelection LEFT JOIN tblTakeOffSpeedSelection ON  (tblStaticAirTemperatureRangeSelection.bytAircraftID = tblTakeOffSpeedSelection.bytAircraftID) AND (tblStaticAirTemperatureRangeSelection.lngFlapsID = tblTakeOffSpeedSelection.lngFlapsID) " & _
            "AND (tblStaticAirTemperatureRangeSelection.bytTakeOffModeID = tblTakeOffSpeedSelection.bytTakeOffModeID) AND (tblStaticAirTemperatureRangeSelection.bytStaticAirTemperatureRangeID = tblTakeOffSpeedSelection.bytStaticAirTemperatureRangeID)) " & _
            "RIGHT JOIN tblPressureAltitude ON tblStaticAirTemperatureRangeSelection.txtPressureAltitudeID = tblPressureAltitude.txtPressureAltitudeID " & _
            "WHERE (((tblStaticAirTemperatureRangeSelection.bytAircraftID)=@to_aircraft_id) AND ((tblStaticAirTemperatureRangeSelection.lngFlapsID)=@flaps_id) AND ((tblStaticAirTemperatureRangeSelection.bytTakeOffModeID)=@takeoffmode_id) AND ((tblPressureAltitude.intPressureAltitude)=@pressure_altitude) " & _
            "AND ((tblStaticAirTemperatureRangeSelection.dblStaticAirTemperature_C)=@static_air_temperature) AND ((tblTakeOffSpeedSelection.dblWeight_kg)=@to_weight));"

        ' Finally closes the connection on every path, while the reader is closed only when no
        ' exception occurs.
        Try
            myConnection.Open()
            Dim sdReader = myCommand.ExecuteReader()
            ' The result of Read is not checked. When no row matches, reading an Item throws and
            ' the first Catch shows "not allowed"; a connection that fails to open shows its error.
            sdReader.Read()
            lbl_takeoff_vspeed_output.ForeColor = Color.MidnightBlue
            ' Shows the four speeds from the first row the reader returns.
            lbl_takeoff_vspeed_output.Text = "V1= " & sdReader.Item("dblV1") & "   " & "VR=" & " " & sdReader.Item("dblVR") & "   " & "V2=" & " " & sdReader.Item("dblV2") & "   " & "VFS =" & " " & sdReader.Item("dblVFS")
            sdReader.Close()
        Catch ex As Exception When myConnection.State = System.Data.ConnectionState.Open
            lbl_takeoff_vspeed_output.ForeColor = Color.OrangeRed
            lbl_takeoff_vspeed_output.Text = "This T/O Config is not allowed!"
        Catch ex As Exception
            lbl_takeoff_vspeed_output.ForeColor = Color.OrangeRed
            lbl_takeoff_vspeed_output.Text = ex.Message
        Finally
            myConnection.Close()
        End Try
    End Sub
    '----------------------------------------------------------------------------------------------------------------------
    'COMMAND BUTTON CLICK EVENT FOR BTN_COMPUTE_LANDING_VSPEEDS
    '----------------------------------------------------------------------------------------------------------------------
    Sub btn_compute_landing_vspeeds_Click(sender As Object, e As EventArgs) Handles btn_compute_landing_vspeeds.Click

        'DECLARATION OF WIND DATA
        Dim wind_speed As Double
        ' Wind inputs are read here rather than in btn_set_landing_config_Click, so the current
        ' control values apply on each compute click.
        Dim wind_direction As Double
        Dim rwy_heading As Double
        Dim rwy_heading_rel_wind_direction As Double
        Dim gusts As Double
        Dim gusts_spd_correction As Double
        Dim crosswind_component As Double
        Dim headwind_component As Double
        Dim vapp_increment As Double

        'EVALUATION OF WIND DATA
        wind_direction = Convert.ToDouble(nud_wind_direction.Value)
        rwy_heading = Convert.ToDouble(nud_runway_heading.Value)

        ' The relative angle is wind direction minus runway heading, in degrees. Its sign does not
        ' matter, because the crosswind is taken as an absolute value and cosine gives the same
        ' result for +a and -a.
        rwy_heading_rel_wind_direction = wind_direction - rwy_heading

        wind_speed = Convert.ToDouble(nud_wind_speed.Value)
        gusts = Convert.ToDouble(nud_gusts.Value)
        ' Only the gust above the steady wind counts: 20 kts gusting 28 gives 8. A gust value at
        ' or below the wind adds nothing.
        If gusts <= wind_speed Then
            gusts_spd_correction = 0
        Else
            gusts_spd_correction = gusts - wind_speed
        End If

        ' For example, wind 270° at 20 kts on runway 240° gives an angle of 30°. The crosswind is
        ' |sin 30° × 20| = 10 and the headwind is cos 30° × 20 = 17.32 → 17. A wind from behind
        ' gives a negative headwind; an angle of 180° gives -20.
        crosswind_component = Math.Abs(Math.Round(Math.Sin(rwy_heading_rel_wind_direction * Math.PI / 180) * wind_speed, 0))
        headwind_component = Math.Round(Math.Cos(rwy_heading_rel_wind_direction * Math.PI / 180) * wind_speed, 0)
        If headwind_component > 0 Then
            ' The increment is half the headwind plus the gust excess, held between 5 and 20 kts.
            ' With headwind 17 and gust excess 8, 8.5 + 8 = 16.5, which rounds to even as 16. A
            ' zero or negative headwind uses the minimum of 5.
            vapp_increment = Math.Round(Math.Max(5, Math.Min((headwind_component / 2) + gusts_spd_correction, 20)), 0)
        Else
            vapp_increment = 5
        End If
        '----------------------------------------------------------------------------------------------------------------------

        'WIND CONDITION CHECK-UP (CAT2-LDG AND LIMIT FOR LDG-CONFIG-CAT.)
        '----------------------------------------------------------------------------------------------------------------------
        Select Case crosswind_component
            ' Cases are tested top to bottom and the first match wins, so each band covers values
            ' above the previous limit; for example, 14 kts falls in the <= 15 band. The crosswind
            ' is never negative, and the last case takes everything above 38, so every value lands
            ' in one band.
            Case <= 12
                lbl_wind_warning.ForeColor = Color.YellowGreen
                lbl_wind_warning.Text = Nothing
                lbl_wind_warning.Text = "XWC = " & crosswind_component & " kts. XW-Limit for" & vbNewLine & _
                                            "contaminated RWY's not" & vbNewLine & _
                                            "exceeded!"
            Case <= 15
                lbl_wind_warning.ForeColor = Color.OrangeRed
                lbl_wind_warning.Text = Nothing
                lbl_wind_warning.Text = "XWC = " & crosswind_component & " kts. " & "XW-Limit exceeded" & vbNewLine & _
                                            "for RWY with Ice (no melting)" & vbNewLine & _
                                            "or for CAT2 LDG (E170/E175)!"
            Case <= 18
                lbl_wind_warning.ForeColor = Color.OrangeRed
                lbl_wind_warning.Text = Nothing
                lbl_wind_warning.Text = "XWC = " & crosswind_component & " kts. " & "XW-Limit exceeded" & vbNewLine & _
                                            "for RWY with Ice (no melting)" & vbNewLine & _
                                            "or for CAT2 LDG (E190/E195)!"
            Case <= 20
                lbl_wind_warning.ForeColor = Color.OrangeRed
                lbl_wind_warning.Text = Nothing
                lbl_wind_warning.Text = "XWC = " & crosswind_component & " kts." & vbNewLine & _
                                            "XW-Limit exceeded for RWY with" & vbNewLine & _
                                            "Standing Water or Slush!"
            Case <= 31
                lbl_wind_warning.ForeColor = Color.OrangeRed
                lbl_wind_warning.Text = Nothing
                lbl_wind_warning.Text = "XWC = " & crosswind_component & " kts." & vbNewLine & _
                                            "XW-Limit exceeded for RWY with" & vbNewLine & _
                                            "Compacted Snow!"
            Case <= 38
                lbl_wind_warning.ForeColor = Color.OrangeRed
                lbl_wind_warning.Text = Nothing
                lbl_wind_warning.Text = "XWC = " & crosswind_component & " kts." & vbNewLine & _
                                            "XW-Limit exceeded for Wet RWY!"
            Case > 38
                lbl_wind_warning.ForeColor = Color.OrangeRed
                lbl_wind_warning.Text = Nothing
                lbl_wind_warning.Text = "XWC = " & crosswind_component & " kts." & vbNewLine & _
                                            "XW-Limit exceeded for Dry RWY!"
        End Select
        '----------------------------------------------------------------------------------------------------------------------

        'READING OUT V-SPEEDS FROM DATABASE/DIRECTORY WITH OLEDB.JET.OLEDB
        '----------------------------------------------------------------------------------------------------------------------
        Dim myConnection = New System.Data.OleDb.OleDbConnection
        Dim myCommand = New System.Data.OleDb.OleDbCommand
        ' Parameters are bound by position again: aircraft, icing, weight, in the same order as
        ' the placeholders below.
        myCommand.Parameters.AddWithValue("ldg_aircraft_id", ldg_aircraft_id)
        myCommand.Parameters.AddWithValue("icing_conditions", icing_conditions)
        myCommand.Parameters.AddWithValue("ldg_weight", ldg_weight)
        myConnection.ConnectionString = _
            "Provider=Microsoft.ACE.OLEDB.12.0;" & _
            "Data Source=|DataDirectory|performance_database_v2.accdb;" & _
            "Persist Security Info=True;" & _
            "Jet OLEDB:Database Password=<DB_PASSWORD>"

        myCommand.Connection = myConnection
        ' The WHERE matches weight exactly, and btn_set_landing_config_Click stores weight rounded
        ' to whole thousands so that it can match a stored row.
        myCommand.CommandText = _
            "SELECT tblLandingSpeedSelection.bytAircraftID, tblLandingSpeedSelection.blnIcingConditions, tblLandingSpeedSelection.dblWeight_kg, tblLandingSpeedSelection.dblWeight_lb, " & _
            "tblLandingSpeedSelection.dblVAC_F2, tblLandingSpeedSelection.dblVAC_F4, tblLandingSpeedSelection.dblVFS, tblLandingSpeedSelection.dblVREF_F5, tblLandingSpeedSelection.dblVREF_FF " & _
            "FROM(tblLandingSpeedSelection) " & _
            "WHERE (((tblLandingSpeedSelection.bytAircraftID)=@ldg_aircraft_id) " & _
            "AND ((tblLandingSpeedSelection.blnIcingConditions)=@icing_conditions) " & _
            "AND ((tblLandingSpeedSelection.dblWeight_kg)=@ldg_weight));"
        '----------------------------------------------------------------------------------------------------------------------

        Try
            ' Errors are routed by connection state as in the takeoff handler. With no matching
            ' row, the first Item read fails while the connection is open and is reported as a
            ' disallowed configuration.
            myConnection.Open()
            Dim sdReader = myCommand.ExecuteReader()

            sdReader.Read()

            'VAPP CALCULATION
            '----------------------------------------------------------------------------------------------------------------------
            Dim vapp_f5 As Double
            Dim vapp_ff As Double
            Dim vref_f5 As Double
            Dim vref_ff As Double

            ' The speeds are read before the tailwind test, so a missing row or a null speed (CDbl
            ' cannot convert DBNull) reports a disallowed configuration even when the tailwind
            ' message would apply.
            vref_f5 = CDbl(sdReader.Item("dblVREF_F5"))
            vref_ff = CDbl(sdReader.Item("dblVREF_FF"))

            ' VAPP is VREF plus the wind increment; for example, VREF 130 with increment 16 gives
            ' 146.
            vapp_f5 = vref_f5 + vapp_increment
            vapp_ff = vref_ff + vapp_increment
            '----------------------------------------------------------------------------------------------------------------------

            'OUTPUTTING VAPP RESULT IF HEADWIND COMPONENT > -10 KTS (DOC-MANUAL LIMIT)
            '----------------------------------------------------------------------------------------------------------------------
            If headwind_component < -10 Then
                ' A headwind below -10 means a tailwind over 10 kts. A headwind of exactly -10
                ' still shows the speeds.
                lbl_landing_vspeed_output.ForeColor = Color.OrangeRed
                lbl_landing_vspeed_output.Text = "Landing with a Tailwind Component >10 kts is not allowed!"
            Else
                lbl_landing_vspeed_output.ForeColor = Color.MidnightBlue
                ' The VAC, VFS and VREF values are printed as stored in the database, while the
                ' two VAPP values are computed above.
                lbl_landing_vspeed_output.Text = "VAC F/2 = " & sdReader.Item("dblVAC_F2") & " " & "VAC F/4 =" & " " & sdReader.Item("dblVAC_F4") & " " & "VFS =" & " " & sdReader.Item("dblVFS") & vbNewLine & _
                                            "VREF F/5 =" & " " & sdReader.Item("dblVREF_F5") & "      " & "VREF F/Full =" & " " & sdReader.Item("dblVREF_FF") & vbNewLine & _
                                            "VAPP F/5 =" & " " & vapp_f5 & "      " & "VAPP F/Full =" & " " & vapp_ff
            End If

            ' The reader is closed only on this path; Finally closes the connection either way.
            sdReader.Close()
        Catch ex As Exception When myConnection.State = System.Data.ConnectionState.Open
            lbl_landing_vspeed_output.ForeColor = Color.OrangeRed
            lbl_landing_vspeed_output.Text = "This LDG Config is not allowed!"
        Catch ex As Exception
            lbl_landing_vspeed_output.ForeColor = Color.OrangeRed
            lbl_landing_vspeed_output.Text = ex.Message
        Finally
            myConnection.Close()
        End Try
    End Sub
    '----------------------------------------------------------------------------------------------------------------------
    'LINK_EVENT FOR ABOUT-TAB
    '----------------------------------------------------------------------------------------------------------------------
    Private Sub lkl_email_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lkl_email.LinkClicked
        ' Process.Start with a mailto URI hands it to the system's default mail handler, with the
        ' subject left empty.
        Process.Start("mailto:contact@flightsim-tools.example?subject=")
    End Sub
    '----------------------------------------------------------------------------------------------------------------------

End Class
