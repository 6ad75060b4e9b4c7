<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_main
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_main))
        Me.tab_main = New System.Windows.Forms.TabControl()
        Me.tpg_settings = New System.Windows.Forms.TabPage()
        Me.gbx_temperature = New System.Windows.Forms.GroupBox()
        Me.rbn_temperature_f = New System.Windows.Forms.RadioButton()
        Me.rbn_temperature_c = New System.Windows.Forms.RadioButton()
        Me.gbx_pressure = New System.Windows.Forms.GroupBox()
        Me.rbn_pressure_inhg = New System.Windows.Forms.RadioButton()
        Me.rbn_pressure_hpa = New System.Windows.Forms.RadioButton()
        Me.gbx_elevation = New System.Windows.Forms.GroupBox()
        Me.rbn_elevation_m = New System.Windows.Forms.RadioButton()
        Me.rbn_elevation_ft = New System.Windows.Forms.RadioButton()
        Me.gbx_weight = New System.Windows.Forms.GroupBox()
        Me.rbn_weight_kg = New System.Windows.Forms.RadioButton()
        Me.rbn_weight_lbs = New System.Windows.Forms.RadioButton()
        Me.tpg_takeoff_vspeeds = New System.Windows.Forms.TabPage()
        Me.nud_takeoff_mode = New System.Windows.Forms.NumericUpDown()
        Me.gbx_vspeed_output = New System.Windows.Forms.GroupBox()
        Me.lbl_takeoff_vspeed_output = New System.Windows.Forms.Label()
        Me.btn_compute_takeoff_vspeeds = New System.Windows.Forms.Button()
        Me.gbx_takeoff_config = New System.Windows.Forms.GroupBox()
        Me.pgr_field_elevation = New System.Windows.Forms.ProgressBar()
        Me.pgr_barometric_pressure = New System.Windows.Forms.ProgressBar()
        Me.pgr_static_air_temperature = New System.Windows.Forms.ProgressBar()
        Me.pgr_takeoff_weight = New System.Windows.Forms.ProgressBar()
        Me.dud_aircraft_type_takeoff = New System.Windows.Forms.DomainUpDown()
        Me.lbl_weight = New System.Windows.Forms.Label()
        Me.nud_temperature = New System.Windows.Forms.NumericUpDown()
        Me.btn_set_takeoff_config = New System.Windows.Forms.Button()
        Me.lbl_static_air_temperature = New System.Windows.Forms.Label()
        Me.nud_pressure = New System.Windows.Forms.NumericUpDown()
        Me.lbl_pressure_altitude = New System.Windows.Forms.Label()
        Me.nud_field_elevation = New System.Windows.Forms.NumericUpDown()
        Me.lbl_barometric_pressure = New System.Windows.Forms.Label()
        Me.nud_takeoff_weight = New System.Windows.Forms.NumericUpDown()
        Me.lbl_field_elevation = New System.Windows.Forms.Label()
        Me.lbl_takeoff_mode = New System.Windows.Forms.Label()
        Me.lbl_takeoff_flap_setting = New System.Windows.Forms.Label()
        Me.lbl_aircraft_type_takeoff = New System.Windows.Forms.Label()
        Me.lbl_weight_unit_takeoff = New System.Windows.Forms.Label()
        Me.lbl_temperature_unit = New System.Windows.Forms.Label()
        Me.dud_flap_setting = New System.Windows.Forms.DomainUpDown()
        Me.lbl_pressure_altitude_unit = New System.Windows.Forms.Label()
        Me.lbl_pressure_unit = New System.Windows.Forms.Label()
        Me.lbl_field_elevation_unit = New System.Windows.Forms.Label()
        Me.tbx_pressure_altitude_output = New System.Windows.Forms.TextBox()
        Me.tpg_landing_vspeeds = New System.Windows.Forms.TabPage()
        Me.gbx_wind_conditions = New System.Windows.Forms.GroupBox()
        Me.lbl_wind_warning = New System.Windows.Forms.Label()
        Me.lbl_kts_2 = New System.Windows.Forms.Label()
        Me.lbl_kts_1 = New System.Windows.Forms.Label()
        Me.lbl_degree_2 = New System.Windows.Forms.Label()
        Me.lbl_degree_1 = New System.Windows.Forms.Label()
        Me.lbl_gusts = New System.Windows.Forms.Label()
        Me.lbl_wind_speed = New System.Windows.Forms.Label()
        Me.nud_wind_speed = New System.Windows.Forms.NumericUpDown()
        Me.nud_gusts = New System.Windows.Forms.NumericUpDown()
        Me.nud_wind_direction = New System.Windows.Forms.NumericUpDown()
        Me.nud_runway_heading = New System.Windows.Forms.NumericUpDown()
        Me.lbl_wind_direction = New System.Windows.Forms.Label()
        Me.lbl_runway_heading = New System.Windows.Forms.Label()
        Me.gbx_landing_vspeeds = New System.Windows.Forms.GroupBox()
        Me.lbl_landing_vspeed_output = New System.Windows.Forms.Label()
        Me.btn_compute_landing_vspeeds = New System.Windows.Forms.Button()
        Me.gbx_landing_config = New System.Windows.Forms.GroupBox()
        Me.pgr_landing_weight = New System.Windows.Forms.ProgressBar()
        Me.dud_aircraft_type_landing = New System.Windows.Forms.DomainUpDown()
        Me.lbl_weight_unit_landing = New System.Windows.Forms.Label()
        Me.btn_set_landing_config = New System.Windows.Forms.Button()
        Me.nud_landing_weight = New System.Windows.Forms.NumericUpDown()
        Me.lbl_landing_weight = New System.Windows.Forms.Label()
        Me.cbx_icing_conditions = New System.Windows.Forms.CheckBox()
        Me.lbl_icing_conditions = New System.Windows.Forms.Label()
        Me.lbl_aircraft_type_landing = New System.Windows.Forms.Label()
        Me.tbp_about = New System.Windows.Forms.TabPage()
        Me.lkl_email = New System.Windows.Forms.LinkLabel()
        Me.rtb_about = New System.Windows.Forms.RichTextBox()
        Me.lbl_warning = New System.Windows.Forms.Label()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tab_main.SuspendLayout()
        Me.tpg_settings.SuspendLayout()
        Me.gbx_temperature.SuspendLayout()
        Me.gbx_pressure.SuspendLayout()
        Me.gbx_elevation.SuspendLayout()
        Me.gbx_weight.SuspendLayout()
        Me.tpg_takeoff_vspeeds.SuspendLayout()
        CType(Me.nud_takeoff_mode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_vspeed_output.SuspendLayout()
        Me.gbx_takeoff_config.SuspendLayout()
        CType(Me.nud_temperature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_pressure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_field_elevation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_takeoff_weight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpg_landing_vspeeds.SuspendLayout()
        Me.gbx_wind_conditions.SuspendLayout()
        CType(Me.nud_wind_speed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_gusts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_wind_direction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_runway_heading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_landing_vspeeds.SuspendLayout()
        Me.gbx_landing_config.SuspendLayout()
        CType(Me.nud_landing_weight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbp_about.SuspendLayout()
        Me.SuspendLayout()
        '
        'tab_main
        '
        Me.tab_main.Controls.Add(Me.tpg_settings)
        Me.tab_main.Controls.Add(Me.tpg_takeoff_vspeeds)
        Me.tab_main.Controls.Add(Me.tpg_landing_vspeeds)
        Me.tab_main.Controls.Add(Me.tbp_about)
        Me.tab_main.Location = New System.Drawing.Point(-1, 1)
        Me.tab_main.Name = "tab_main"
        Me.tab_main.SelectedIndex = 0
        Me.tab_main.Size = New System.Drawing.Size(789, 537)
        Me.tab_main.TabIndex = 0
        '
        'tpg_settings
        '
        Me.tpg_settings.Controls.Add(Me.gbx_temperature)
        Me.tpg_settings.Controls.Add(Me.gbx_pressure)
        Me.tpg_settings.Controls.Add(Me.gbx_elevation)
        Me.tpg_settings.Controls.Add(Me.gbx_weight)
        Me.tpg_settings.Location = New System.Drawing.Point(4, 29)
        Me.tpg_settings.Name = "tpg_settings"
        Me.tpg_settings.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg_settings.Size = New System.Drawing.Size(781, 504)
        Me.tpg_settings.TabIndex = 0
        Me.tpg_settings.Text = "    SETTINGS    "
        Me.tpg_settings.UseVisualStyleBackColor = True
        '
        'gbx_temperature
        '
        Me.gbx_temperature.Controls.Add(Me.rbn_temperature_f)
        Me.gbx_temperature.Controls.Add(Me.rbn_temperature_c)
        Me.gbx_temperature.Location = New System.Drawing.Point(10, 385)
        Me.gbx_temperature.Name = "gbx_temperature"
        Me.gbx_temperature.Size = New System.Drawing.Size(759, 100)
        Me.gbx_temperature.TabIndex = 3
        Me.gbx_temperature.TabStop = False
        Me.gbx_temperature.Text = "TEMPERATURE"
        '
        'rbn_temperature_f
        '
        Me.rbn_temperature_f.ForeColor = System.Drawing.Color.MidnightBlue
        Me.rbn_temperature_f.Location = New System.Drawing.Point(37, 56)
        Me.rbn_temperature_f.Name = "rbn_temperature_f"
        Me.rbn_temperature_f.Size = New System.Drawing.Size(335, 23)
        Me.rbn_temperature_f.TabIndex = 7
        Me.rbn_temperature_f.TabStop = True
        Me.rbn_temperature_f.Text = "Static Air Temperature in °F"
        Me.rbn_temperature_f.UseVisualStyleBackColor = True
        '
        'rbn_temperature_c
        '
        Me.rbn_temperature_c.Checked = True
        Me.rbn_temperature_c.ForeColor = System.Drawing.Color.MidnightBlue
        Me.rbn_temperature_c.Location = New System.Drawing.Point(37, 26)
        Me.rbn_temperature_c.Name = "rbn_temperature_c"
        Me.rbn_temperature_c.Size = New System.Drawing.Size(335, 23)
        Me.rbn_temperature_c.TabIndex = 6
        Me.rbn_temperature_c.TabStop = True
        Me.rbn_temperature_c.Text = "Static Air Temperature in °C"
        Me.rbn_temperature_c.UseVisualStyleBackColor = True
        '
        'gbx_pressure
        '
        Me.gbx_pressure.Controls.Add(Me.rbn_pressure_inhg)
        Me.gbx_pressure.Controls.Add(Me.rbn_pressure_hpa)
        Me.gbx_pressure.Location = New System.Drawing.Point(10, 260)
        Me.gbx_pressure.Name = "gbx_pressure"
        Me.gbx_pressure.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.gbx_pressure.Size = New System.Drawing.Size(759, 100)
        Me.gbx_pressure.TabIndex = 2
        Me.gbx_pressure.TabStop = False
        Me.gbx_pressure.Text = "PRESSURE"
        '
        'rbn_pressure_inhg
        '
        Me.rbn_pressure_inhg.ForeColor = System.Drawing.Color.MidnightBlue
        Me.rbn_pressure_inhg.Location = New System.Drawing.Point(37, 56)
        Me.rbn_pressure_inhg.Name = "rbn_pressure_inhg"
        Me.rbn_pressure_inhg.Size = New System.Drawing.Size(324, 23)
        Me.rbn_pressure_inhg.TabIndex = 5
        Me.rbn_pressure_inhg.TabStop = True
        Me.rbn_pressure_inhg.Text = "Barometric Pressure in inHg"
        Me.rbn_pressure_inhg.UseVisualStyleBackColor = True
        '
        'rbn_pressure_hpa
        '
        Me.rbn_pressure_hpa.Checked = True
        Me.rbn_pressure_hpa.ForeColor = System.Drawing.Color.MidnightBlue
        Me.rbn_pressure_hpa.Location = New System.Drawing.Point(37, 26)
        Me.rbn_pressure_hpa.Name = "rbn_pressure_hpa"
        Me.rbn_pressure_hpa.Size = New System.Drawing.Size(313, 23)
        Me.rbn_pressure_hpa.TabIndex = 4
        Me.rbn_pressure_hpa.TabStop = True
        Me.rbn_pressure_hpa.Text = "Barometric Pressure in hPa"
        Me.rbn_pressure_hpa.UseVisualStyleBackColor = True
        '
        'gbx_elevation
        '
        Me.gbx_elevation.Controls.Add(Me.rbn_elevation_m)
        Me.gbx_elevation.Controls.Add(Me.rbn_elevation_ft)
        Me.gbx_elevation.Location = New System.Drawing.Point(10, 135)
        Me.gbx_elevation.Name = "gbx_elevation"
        Me.gbx_elevation.Size = New System.Drawing.Size(759, 100)
        Me.gbx_elevation.TabIndex = 1
        Me.gbx_elevation.TabStop = False
        Me.gbx_elevation.Text = "ELEVATION"
        '
        'rbn_elevation_m
        '
        Me.rbn_elevation_m.ForeColor = System.Drawing.Color.MidnightBlue
        Me.rbn_elevation_m.Location = New System.Drawing.Point(37, 56)
        Me.rbn_elevation_m.Name = "rbn_elevation_m"
        Me.rbn_elevation_m.Size = New System.Drawing.Size(247, 23)
        Me.rbn_elevation_m.TabIndex = 3
        Me.rbn_elevation_m.TabStop = True
        Me.rbn_elevation_m.Text = "Field Elevation in m"
        Me.rbn_elevation_m.UseVisualStyleBackColor = True
        '
        'rbn_elevation_ft
        '
        Me.rbn_elevation_ft.Checked = True
        Me.rbn_elevation_ft.ForeColor = System.Drawing.Color.MidnightBlue
        Me.rbn_elevation_ft.Location = New System.Drawing.Point(37, 26)
        Me.rbn_elevation_ft.Name = "rbn_elevation_ft"
        Me.rbn_elevation_ft.Size = New System.Drawing.Size(258, 23)
        Me.rbn_elevation_ft.TabIndex = 2
        Me.rbn_elevation_ft.TabStop = True
        Me.rbn_elevation_ft.Text = "Field Elevation in ft"
        Me.rbn_elevation_ft.UseVisualStyleBackColor = True
        '
        'gbx_weight
        '
        Me.gbx_weight.Controls.Add(Me.rbn_weight_kg)
        Me.gbx_weight.Controls.Add(Me.rbn_weight_lbs)
        Me.gbx_weight.Location = New System.Drawing.Point(10, 10)
        Me.gbx_weight.Name = "gbx_weight"
        Me.gbx_weight.Size = New System.Drawing.Size(759, 100)
        Me.gbx_weight.TabIndex = 0
        Me.gbx_weight.TabStop = False
        Me.gbx_weight.Text = "WEIGHT"
        '
        'rbn_weight_kg
        '
        Me.rbn_weight_kg.Checked = True
        Me.rbn_weight_kg.ForeColor = System.Drawing.Color.MidnightBlue
        Me.rbn_weight_kg.Location = New System.Drawing.Point(37, 56)
        Me.rbn_weight_kg.Name = "rbn_weight_kg"
        Me.rbn_weight_kg.Size = New System.Drawing.Size(390, 23)
        Me.rbn_weight_kg.TabIndex = 1
        Me.rbn_weight_kg.TabStop = True
        Me.rbn_weight_kg.Text = "Takeoff and Landing Weights in kg"
        Me.rbn_weight_kg.UseVisualStyleBackColor = True
        '
        'rbn_weight_lbs
        '
        Me.rbn_weight_lbs.ForeColor = System.Drawing.Color.MidnightBlue
        Me.rbn_weight_lbs.Location = New System.Drawing.Point(37, 26)
        Me.rbn_weight_lbs.Name = "rbn_weight_lbs"
        Me.rbn_weight_lbs.Size = New System.Drawing.Size(401, 23)
        Me.rbn_weight_lbs.TabIndex = 0
        Me.rbn_weight_lbs.TabStop = True
        Me.rbn_weight_lbs.Text = "Takeoff and Landing Weights in lbs"
        Me.rbn_weight_lbs.UseVisualStyleBackColor = True
        '
        'tpg_takeoff_vspeeds
        '
        Me.tpg_takeoff_vspeeds.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tpg_takeoff_vspeeds.Controls.Add(Me.nud_takeoff_mode)
        Me.tpg_takeoff_vspeeds.Controls.Add(Me.gbx_vspeed_output)
        Me.tpg_takeoff_vspeeds.Controls.Add(Me.gbx_takeoff_config)
        Me.tpg_takeoff_vspeeds.Location = New System.Drawing.Point(4, 29)
        Me.tpg_takeoff_vspeeds.Name = "tpg_takeoff_vspeeds"
        Me.tpg_takeoff_vspeeds.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg_takeoff_vspeeds.Size = New System.Drawing.Size(781, 504)
        Me.tpg_takeoff_vspeeds.TabIndex = 1
        Me.tpg_takeoff_vspeeds.Text = "TAKEOFF V-SPEEDS"
        Me.tpg_takeoff_vspeeds.UseVisualStyleBackColor = True
        '
        'nud_takeoff_mode
        '
        Me.nud_takeoff_mode.ForeColor = System.Drawing.Color.MidnightBlue
        Me.nud_takeoff_mode.Location = New System.Drawing.Point(620, 108)
        Me.nud_takeoff_mode.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nud_takeoff_mode.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_takeoff_mode.Name = "nud_takeoff_mode"
        Me.nud_takeoff_mode.Size = New System.Drawing.Size(92, 26)
        Me.nud_takeoff_mode.TabIndex = 5
        Me.nud_takeoff_mode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nud_takeoff_mode.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'gbx_vspeed_output
        '
        Me.gbx_vspeed_output.Controls.Add(Me.lbl_takeoff_vspeed_output)
        Me.gbx_vspeed_output.Controls.Add(Me.btn_compute_takeoff_vspeeds)
        Me.gbx_vspeed_output.Location = New System.Drawing.Point(9, 401)
        Me.gbx_vspeed_output.Name = "gbx_vspeed_output"
        Me.gbx_vspeed_output.Size = New System.Drawing.Size(760, 90)
        Me.gbx_vspeed_output.TabIndex = 14
        Me.gbx_vspeed_output.TabStop = False
        Me.gbx_vspeed_output.Text = "TAKEOFF V-SPEEDS [KIAS]"
        '
        'lbl_takeoff_vspeed_output
        '
        Me.lbl_takeoff_vspeed_output.AutoSize = True
        Me.lbl_takeoff_vspeed_output.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_takeoff_vspeed_output.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_takeoff_vspeed_output.Location = New System.Drawing.Point(30, 29)
        Me.lbl_takeoff_vspeed_output.MinimumSize = New System.Drawing.Size(550, 40)
        Me.lbl_takeoff_vspeed_output.Name = "lbl_takeoff_vspeed_output"
        Me.lbl_takeoff_vspeed_output.Size = New System.Drawing.Size(550, 40)
        Me.lbl_takeoff_vspeed_output.TabIndex = 17
        Me.lbl_takeoff_vspeed_output.Text = "Set T/O Config!"
        Me.lbl_takeoff_vspeed_output.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_compute_takeoff_vspeeds
        '
        Me.btn_compute_takeoff_vspeeds.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btn_compute_takeoff_vspeeds.Location = New System.Drawing.Point(611, 20)
        Me.btn_compute_takeoff_vspeeds.Name = "btn_compute_takeoff_vspeeds"
        Me.btn_compute_takeoff_vspeeds.Size = New System.Drawing.Size(140, 58)
        Me.btn_compute_takeoff_vspeeds.TabIndex = 18
        Me.btn_compute_takeoff_vspeeds.Text = "Compute V-Speeds"
        Me.btn_compute_takeoff_vspeeds.UseVisualStyleBackColor = True
        '
        'gbx_takeoff_config
        '
        Me.gbx_takeoff_config.Controls.Add(Me.pgr_field_elevation)
        Me.gbx_takeoff_config.Controls.Add(Me.pgr_barometric_pressure)
        Me.gbx_takeoff_config.Controls.Add(Me.pgr_static_air_temperature)
        Me.gbx_takeoff_config.Controls.Add(Me.pgr_takeoff_weight)
        Me.gbx_takeoff_config.Controls.Add(Me.dud_aircraft_type_takeoff)
        Me.gbx_takeoff_config.Controls.Add(Me.lbl_weight)
        Me.gbx_takeoff_config.Controls.Add(Me.nud_temperature)
        Me.gbx_takeoff_config.Controls.Add(Me.btn_set_takeoff_config)
        Me.gbx_takeoff_config.Controls.Add(Me.lbl_static_air_temperature)
        Me.gbx_takeoff_config.Controls.Add(Me.nud_pressure)
        Me.gbx_takeoff_config.Controls.Add(Me.lbl_pressure_altitude)
        Me.gbx_takeoff_config.Controls.Add(Me.nud_field_elevation)
        Me.gbx_takeoff_config.Controls.Add(Me.lbl_barometric_pressure)
        Me.gbx_takeoff_config.Controls.Add(Me.nud_takeoff_weight)
        Me.gbx_takeoff_config.Controls.Add(Me.lbl_field_elevation)
        Me.gbx_takeoff_config.Controls.Add(Me.lbl_takeoff_mode)
        Me.gbx_takeoff_config.Controls.Add(Me.lbl_takeoff_flap_setting)
        Me.gbx_takeoff_config.Controls.Add(Me.lbl_aircraft_type_takeoff)
        Me.gbx_takeoff_config.Controls.Add(Me.lbl_weight_unit_takeoff)
        Me.gbx_takeoff_config.Controls.Add(Me.lbl_temperature_unit)
        Me.gbx_takeoff_config.Controls.Add(Me.dud_flap_setting)
        Me.gbx_takeoff_config.Controls.Add(Me.lbl_pressure_altitude_unit)
        Me.gbx_takeoff_config.Controls.Add(Me.lbl_pressure_unit)
        Me.gbx_takeoff_config.Controls.Add(Me.lbl_field_elevation_unit)
        Me.gbx_takeoff_config.Controls.Add(Me.tbx_pressure_altitude_output)
        Me.gbx_takeoff_config.Location = New System.Drawing.Point(10, 7)
        Me.gbx_takeoff_config.Name = "gbx_takeoff_config"
        Me.gbx_takeoff_config.Size = New System.Drawing.Size(759, 388)
        Me.gbx_takeoff_config.TabIndex = 15
        Me.gbx_takeoff_config.TabStop = False
        Me.gbx_takeoff_config.Text = "TAKEOFF CONFIG"
        '
        'pgr_field_elevation
        '
        Me.pgr_field_elevation.ForeColor = System.Drawing.Color.MidnightBlue
        Me.pgr_field_elevation.Location = New System.Drawing.Point(610, 163)
        Me.pgr_field_elevation.Name = "pgr_field_elevation"
        Me.pgr_field_elevation.Size = New System.Drawing.Size(92, 7)
        Me.pgr_field_elevation.Step = 0
        Me.pgr_field_elevation.TabIndex = 16
        '
        'pgr_barometric_pressure
        '
        Me.pgr_barometric_pressure.ForeColor = System.Drawing.Color.MidnightBlue
        Me.pgr_barometric_pressure.Location = New System.Drawing.Point(610, 199)
        Me.pgr_barometric_pressure.Name = "pgr_barometric_pressure"
        Me.pgr_barometric_pressure.Size = New System.Drawing.Size(92, 7)
        Me.pgr_barometric_pressure.Step = 0
        Me.pgr_barometric_pressure.TabIndex = 15
        '
        'pgr_static_air_temperature
        '
        Me.pgr_static_air_temperature.ForeColor = System.Drawing.Color.MidnightBlue
        Me.pgr_static_air_temperature.Location = New System.Drawing.Point(610, 273)
        Me.pgr_static_air_temperature.Name = "pgr_static_air_temperature"
        Me.pgr_static_air_temperature.Size = New System.Drawing.Size(92, 7)
        Me.pgr_static_air_temperature.Step = 1
        Me.pgr_static_air_temperature.TabIndex = 14
        '
        'pgr_takeoff_weight
        '
        Me.pgr_takeoff_weight.ForeColor = System.Drawing.Color.MidnightBlue
        Me.pgr_takeoff_weight.Location = New System.Drawing.Point(610, 309)
        Me.pgr_takeoff_weight.Name = "pgr_takeoff_weight"
        Me.pgr_takeoff_weight.Size = New System.Drawing.Size(92, 7)
        Me.pgr_takeoff_weight.Step = 1
        Me.pgr_takeoff_weight.TabIndex = 13
        '
        'dud_aircraft_type_takeoff
        '
        Me.dud_aircraft_type_takeoff.Cursor = System.Windows.Forms.Cursors.Default
        Me.dud_aircraft_type_takeoff.ForeColor = System.Drawing.Color.MidnightBlue
        Me.dud_aircraft_type_takeoff.Items.Add("195")
        Me.dud_aircraft_type_takeoff.Items.Add("190")
        Me.dud_aircraft_type_takeoff.Items.Add("175")
        Me.dud_aircraft_type_takeoff.Items.Add("170")
        Me.dud_aircraft_type_takeoff.Location = New System.Drawing.Point(610, 26)
        Me.dud_aircraft_type_takeoff.Name = "dud_aircraft_type_takeoff"
        Me.dud_aircraft_type_takeoff.ReadOnly = True
        Me.dud_aircraft_type_takeoff.Size = New System.Drawing.Size(92, 26)
        Me.dud_aircraft_type_takeoff.TabIndex = 1
        Me.dud_aircraft_type_takeoff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_weight
        '
        Me.lbl_weight.AutoSize = True
        Me.lbl_weight.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_weight.Location = New System.Drawing.Point(34, 283)
        Me.lbl_weight.Name = "lbl_weight"
        Me.lbl_weight.Size = New System.Drawing.Size(163, 19)
        Me.lbl_weight.TabIndex = 14
        Me.lbl_weight.Text = "Takeoff Weight"
        '
        'nud_temperature
        '
        Me.nud_temperature.ForeColor = System.Drawing.Color.MidnightBlue
        Me.nud_temperature.Location = New System.Drawing.Point(610, 247)
        Me.nud_temperature.Name = "nud_temperature"
        Me.nud_temperature.Size = New System.Drawing.Size(92, 26)
        Me.nud_temperature.TabIndex = 13
        Me.nud_temperature.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btn_set_takeoff_config
        '
        Me.btn_set_takeoff_config.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btn_set_takeoff_config.Location = New System.Drawing.Point(610, 319)
        Me.btn_set_takeoff_config.Name = "btn_set_takeoff_config"
        Me.btn_set_takeoff_config.Size = New System.Drawing.Size(140, 58)
        Me.btn_set_takeoff_config.TabIndex = 16
        Me.btn_set_takeoff_config.Text = "Set T/O Config"
        Me.btn_set_takeoff_config.UseVisualStyleBackColor = True
        '
        'lbl_static_air_temperature
        '
        Me.lbl_static_air_temperature.AutoSize = True
        Me.lbl_static_air_temperature.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_static_air_temperature.Location = New System.Drawing.Point(34, 247)
        Me.lbl_static_air_temperature.Name = "lbl_static_air_temperature"
        Me.lbl_static_air_temperature.Size = New System.Drawing.Size(317, 19)
        Me.lbl_static_air_temperature.TabIndex = 12
        Me.lbl_static_air_temperature.Text = "Static Air Temperature (SAT)"
        '
        'nud_pressure
        '
        Me.nud_pressure.ForeColor = System.Drawing.Color.MidnightBlue
        Me.nud_pressure.Location = New System.Drawing.Point(610, 173)
        Me.nud_pressure.Name = "nud_pressure"
        Me.nud_pressure.Size = New System.Drawing.Size(92, 26)
        Me.nud_pressure.TabIndex = 9
        Me.nud_pressure.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_pressure_altitude
        '
        Me.lbl_pressure_altitude.AutoSize = True
        Me.lbl_pressure_altitude.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_pressure_altitude.Location = New System.Drawing.Point(34, 210)
        Me.lbl_pressure_altitude.Name = "lbl_pressure_altitude"
        Me.lbl_pressure_altitude.Size = New System.Drawing.Size(196, 19)
        Me.lbl_pressure_altitude.TabIndex = 10
        Me.lbl_pressure_altitude.Text = "Pressure Altitude"
        '
        'nud_field_elevation
        '
        Me.nud_field_elevation.ForeColor = System.Drawing.Color.MidnightBlue
        Me.nud_field_elevation.Location = New System.Drawing.Point(610, 137)
        Me.nud_field_elevation.Name = "nud_field_elevation"
        Me.nud_field_elevation.Size = New System.Drawing.Size(92, 26)
        Me.nud_field_elevation.TabIndex = 7
        Me.nud_field_elevation.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_barometric_pressure
        '
        Me.lbl_barometric_pressure.AutoSize = True
        Me.lbl_barometric_pressure.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_barometric_pressure.Location = New System.Drawing.Point(34, 173)
        Me.lbl_barometric_pressure.Name = "lbl_barometric_pressure"
        Me.lbl_barometric_pressure.Size = New System.Drawing.Size(218, 19)
        Me.lbl_barometric_pressure.TabIndex = 8
        Me.lbl_barometric_pressure.Text = "Barometric Pressure"
        '
        'nud_takeoff_weight
        '
        Me.nud_takeoff_weight.ForeColor = System.Drawing.Color.MidnightBlue
        Me.nud_takeoff_weight.Location = New System.Drawing.Point(610, 283)
        Me.nud_takeoff_weight.Name = "nud_takeoff_weight"
        Me.nud_takeoff_weight.Size = New System.Drawing.Size(92, 26)
        Me.nud_takeoff_weight.TabIndex = 15
        Me.nud_takeoff_weight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_field_elevation
        '
        Me.lbl_field_elevation.AutoSize = True
        Me.lbl_field_elevation.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_field_elevation.Location = New System.Drawing.Point(34, 137)
        Me.lbl_field_elevation.Name = "lbl_field_elevation"
        Me.lbl_field_elevation.Size = New System.Drawing.Size(174, 19)
        Me.lbl_field_elevation.TabIndex = 6
        Me.lbl_field_elevation.Text = "Field Elevation"
        '
        'lbl_takeoff_mode
        '
        Me.lbl_takeoff_mode.AutoSize = True
        Me.lbl_takeoff_mode.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_takeoff_mode.Location = New System.Drawing.Point(34, 101)
        Me.lbl_takeoff_mode.Name = "lbl_takeoff_mode"
        Me.lbl_takeoff_mode.Size = New System.Drawing.Size(141, 19)
        Me.lbl_takeoff_mode.TabIndex = 4
        Me.lbl_takeoff_mode.Text = "Takeoff Mode"
        '
        'lbl_takeoff_flap_setting
        '
        Me.lbl_takeoff_flap_setting.AutoSize = True
        Me.lbl_takeoff_flap_setting.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_takeoff_flap_setting.Location = New System.Drawing.Point(34, 65)
        Me.lbl_takeoff_flap_setting.Name = "lbl_takeoff_flap_setting"
        Me.lbl_takeoff_flap_setting.Size = New System.Drawing.Size(229, 19)
        Me.lbl_takeoff_flap_setting.TabIndex = 2
        Me.lbl_takeoff_flap_setting.Text = "Takeoff Flap Setting"
        '
        'lbl_aircraft_type_takeoff
        '
        Me.lbl_aircraft_type_takeoff.AutoSize = True
        Me.lbl_aircraft_type_takeoff.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_aircraft_type_takeoff.Location = New System.Drawing.Point(34, 29)
        Me.lbl_aircraft_type_takeoff.Name = "lbl_aircraft_type_takeoff"
        Me.lbl_aircraft_type_takeoff.Size = New System.Drawing.Size(152, 19)
        Me.lbl_aircraft_type_takeoff.TabIndex = 0
        Me.lbl_aircraft_type_takeoff.Text = "Aircraft Type"
        '
        'lbl_weight_unit_takeoff
        '
        Me.lbl_weight_unit_takeoff.AutoSize = True
        Me.lbl_weight_unit_takeoff.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_weight_unit_takeoff.Location = New System.Drawing.Point(704, 287)
        Me.lbl_weight_unit_takeoff.Name = "lbl_weight_unit_takeoff"
        Me.lbl_weight_unit_takeoff.Size = New System.Drawing.Size(31, 19)
        Me.lbl_weight_unit_takeoff.TabIndex = 4
        Me.lbl_weight_unit_takeoff.Text = "kg"
        '
        'lbl_temperature_unit
        '
        Me.lbl_temperature_unit.AutoSize = True
        Me.lbl_temperature_unit.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_temperature_unit.Location = New System.Drawing.Point(704, 251)
        Me.lbl_temperature_unit.Name = "lbl_temperature_unit"
        Me.lbl_temperature_unit.Size = New System.Drawing.Size(31, 19)
        Me.lbl_temperature_unit.TabIndex = 3
        Me.lbl_temperature_unit.Text = "°C"
        '
        'dud_flap_setting
        '
        Me.dud_flap_setting.BackColor = System.Drawing.SystemColors.Control
        Me.dud_flap_setting.ForeColor = System.Drawing.Color.MidnightBlue
        Me.dud_flap_setting.Location = New System.Drawing.Point(610, 65)
        Me.dud_flap_setting.Name = "dud_flap_setting"
        Me.dud_flap_setting.ReadOnly = True
        Me.dud_flap_setting.Size = New System.Drawing.Size(92, 26)
        Me.dud_flap_setting.TabIndex = 3
        Me.dud_flap_setting.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_pressure_altitude_unit
        '
        Me.lbl_pressure_altitude_unit.AutoSize = True
        Me.lbl_pressure_altitude_unit.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_pressure_altitude_unit.Location = New System.Drawing.Point(704, 214)
        Me.lbl_pressure_altitude_unit.Name = "lbl_pressure_altitude_unit"
        Me.lbl_pressure_altitude_unit.Size = New System.Drawing.Size(31, 19)
        Me.lbl_pressure_altitude_unit.TabIndex = 2
        Me.lbl_pressure_altitude_unit.Text = "ft"
        '
        'lbl_pressure_unit
        '
        Me.lbl_pressure_unit.AutoSize = True
        Me.lbl_pressure_unit.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_pressure_unit.Location = New System.Drawing.Point(704, 177)
        Me.lbl_pressure_unit.Name = "lbl_pressure_unit"
        Me.lbl_pressure_unit.Size = New System.Drawing.Size(42, 19)
        Me.lbl_pressure_unit.TabIndex = 1
        Me.lbl_pressure_unit.Text = "hPa"
        '
        'lbl_field_elevation_unit
        '
        Me.lbl_field_elevation_unit.AutoSize = True
        Me.lbl_field_elevation_unit.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_field_elevation_unit.Location = New System.Drawing.Point(704, 141)
        Me.lbl_field_elevation_unit.Name = "lbl_field_elevation_unit"
        Me.lbl_field_elevation_unit.Size = New System.Drawing.Size(31, 19)
        Me.lbl_field_elevation_unit.TabIndex = 0
        Me.lbl_field_elevation_unit.Text = "ft"
        '
        'tbx_pressure_altitude_output
        '
        Me.tbx_pressure_altitude_output.ForeColor = System.Drawing.Color.MidnightBlue
        Me.tbx_pressure_altitude_output.Location = New System.Drawing.Point(610, 210)
        Me.tbx_pressure_altitude_output.Name = "tbx_pressure_altitude_output"
        Me.tbx_pressure_altitude_output.ReadOnly = True
        Me.tbx_pressure_altitude_output.Size = New System.Drawing.Size(92, 26)
        Me.tbx_pressure_altitude_output.TabIndex = 11
        Me.tbx_pressure_altitude_output.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tpg_landing_vspeeds
        '
        Me.tpg_landing_vspeeds.Controls.Add(Me.gbx_wind_conditions)
        Me.tpg_landing_vspeeds.Controls.Add(Me.gbx_landing_vspeeds)
        Me.tpg_landing_vspeeds.Controls.Add(Me.gbx_landing_config)
        Me.tpg_landing_vspeeds.Location = New System.Drawing.Point(4, 29)
        Me.tpg_landing_vspeeds.Name = "tpg_landing_vspeeds"
        Me.tpg_landing_vspeeds.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg_landing_vspeeds.Size = New System.Drawing.Size(781, 504)
        Me.tpg_landing_vspeeds.TabIndex = 2
        Me.tpg_landing_vspeeds.Text = "LANDING V-SPEEDS"
        Me.tpg_landing_vspeeds.UseVisualStyleBackColor = True
        '
        'gbx_wind_conditions
        '
        Me.gbx_wind_conditions.Controls.Add(Me.lbl_wind_warning)
        Me.gbx_wind_conditions.Controls.Add(Me.lbl_kts_2)
        Me.gbx_wind_conditions.Controls.Add(Me.lbl_kts_1)
        Me.gbx_wind_conditions.Controls.Add(Me.lbl_degree_2)
        Me.gbx_wind_conditions.Controls.Add(Me.lbl_degree_1)
        Me.gbx_wind_conditions.Controls.Add(Me.lbl_gusts)
        Me.gbx_wind_conditions.Controls.Add(Me.lbl_wind_speed)
        Me.gbx_wind_conditions.Controls.Add(Me.nud_wind_speed)
        Me.gbx_wind_conditions.Controls.Add(Me.nud_gusts)
        Me.gbx_wind_conditions.Controls.Add(Me.nud_wind_direction)
        Me.gbx_wind_conditions.Controls.Add(Me.nud_runway_heading)
        Me.gbx_wind_conditions.Controls.Add(Me.lbl_wind_direction)
        Me.gbx_wind_conditions.Controls.Add(Me.lbl_runway_heading)
        Me.gbx_wind_conditions.Location = New System.Drawing.Point(10, 239)
        Me.gbx_wind_conditions.Name = "gbx_wind_conditions"
        Me.gbx_wind_conditions.Size = New System.Drawing.Size(759, 114)
        Me.gbx_wind_conditions.TabIndex = 2
        Me.gbx_wind_conditions.TabStop = False
        Me.gbx_wind_conditions.Text = "WIND CONDITIONS"
        '
        'lbl_wind_warning
        '
        Me.lbl_wind_warning.AutoSize = True
        Me.lbl_wind_warning.Location = New System.Drawing.Point(406, 32)
        Me.lbl_wind_warning.Name = "lbl_wind_warning"
        Me.lbl_wind_warning.Size = New System.Drawing.Size(0, 19)
        Me.lbl_wind_warning.TabIndex = 15
        '
        'lbl_kts_2
        '
        Me.lbl_kts_2.AutoSize = True
        Me.lbl_kts_2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_kts_2.Location = New System.Drawing.Point(356, 70)
        Me.lbl_kts_2.Name = "lbl_kts_2"
        Me.lbl_kts_2.Size = New System.Drawing.Size(42, 19)
        Me.lbl_kts_2.TabIndex = 9
        Me.lbl_kts_2.Text = "kts"
        '
        'lbl_kts_1
        '
        Me.lbl_kts_1.AutoSize = True
        Me.lbl_kts_1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_kts_1.Location = New System.Drawing.Point(356, 32)
        Me.lbl_kts_1.Name = "lbl_kts_1"
        Me.lbl_kts_1.Size = New System.Drawing.Size(42, 19)
        Me.lbl_kts_1.TabIndex = 8
        Me.lbl_kts_1.Text = "kts"
        '
        'lbl_degree_2
        '
        Me.lbl_degree_2.AutoSize = True
        Me.lbl_degree_2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_degree_2.Location = New System.Drawing.Point(180, 70)
        Me.lbl_degree_2.Name = "lbl_degree_2"
        Me.lbl_degree_2.Size = New System.Drawing.Size(20, 19)
        Me.lbl_degree_2.TabIndex = 7
        Me.lbl_degree_2.Text = "°"
        '
        'lbl_degree_1
        '
        Me.lbl_degree_1.AutoSize = True
        Me.lbl_degree_1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_degree_1.Location = New System.Drawing.Point(180, 32)
        Me.lbl_degree_1.Name = "lbl_degree_1"
        Me.lbl_degree_1.Size = New System.Drawing.Size(20, 19)
        Me.lbl_degree_1.TabIndex = 6
        Me.lbl_degree_1.Text = "°"
        '
        'lbl_gusts
        '
        Me.lbl_gusts.AutoSize = True
        Me.lbl_gusts.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_gusts.Location = New System.Drawing.Point(197, 70)
        Me.lbl_gusts.Name = "lbl_gusts"
        Me.lbl_gusts.Size = New System.Drawing.Size(64, 19)
        Me.lbl_gusts.TabIndex = 13
        Me.lbl_gusts.Text = "GUSTS"
        '
        'lbl_wind_speed
        '
        Me.lbl_wind_speed.AutoSize = True
        Me.lbl_wind_speed.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_wind_speed.Location = New System.Drawing.Point(197, 32)
        Me.lbl_wind_speed.Name = "lbl_wind_speed"
        Me.lbl_wind_speed.Size = New System.Drawing.Size(97, 19)
        Me.lbl_wind_speed.TabIndex = 9
        Me.lbl_wind_speed.Text = "WIND SPD"
        '
        'nud_wind_speed
        '
        Me.nud_wind_speed.ForeColor = System.Drawing.Color.MidnightBlue
        Me.nud_wind_speed.Location = New System.Drawing.Point(294, 28)
        Me.nud_wind_speed.Name = "nud_wind_speed"
        Me.nud_wind_speed.Size = New System.Drawing.Size(60, 26)
        Me.nud_wind_speed.TabIndex = 10
        Me.nud_wind_speed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nud_gusts
        '
        Me.nud_gusts.ForeColor = System.Drawing.Color.MidnightBlue
        Me.nud_gusts.Location = New System.Drawing.Point(294, 66)
        Me.nud_gusts.Name = "nud_gusts"
        Me.nud_gusts.Size = New System.Drawing.Size(60, 26)
        Me.nud_gusts.TabIndex = 14
        Me.nud_gusts.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nud_wind_direction
        '
        Me.nud_wind_direction.ForeColor = System.Drawing.Color.MidnightBlue
        Me.nud_wind_direction.Location = New System.Drawing.Point(118, 66)
        Me.nud_wind_direction.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.nud_wind_direction.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_wind_direction.Name = "nud_wind_direction"
        Me.nud_wind_direction.Size = New System.Drawing.Size(60, 26)
        Me.nud_wind_direction.TabIndex = 12
        Me.nud_wind_direction.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nud_wind_direction.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nud_runway_heading
        '
        Me.nud_runway_heading.ForeColor = System.Drawing.Color.MidnightBlue
        Me.nud_runway_heading.Location = New System.Drawing.Point(118, 28)
        Me.nud_runway_heading.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.nud_runway_heading.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_runway_heading.Name = "nud_runway_heading"
        Me.nud_runway_heading.Size = New System.Drawing.Size(60, 26)
        Me.nud_runway_heading.TabIndex = 8
        Me.nud_runway_heading.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nud_runway_heading.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl_wind_direction
        '
        Me.lbl_wind_direction.AutoSize = True
        Me.lbl_wind_direction.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_wind_direction.Location = New System.Drawing.Point(20, 70)
        Me.lbl_wind_direction.Name = "lbl_wind_direction"
        Me.lbl_wind_direction.Size = New System.Drawing.Size(97, 19)
        Me.lbl_wind_direction.TabIndex = 11
        Me.lbl_wind_direction.Text = "WIND DIR"
        '
        'lbl_runway_heading
        '
        Me.lbl_runway_heading.AutoSize = True
        Me.lbl_runway_heading.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_runway_heading.Location = New System.Drawing.Point(20, 32)
        Me.lbl_runway_heading.Name = "lbl_runway_heading"
        Me.lbl_runway_heading.Size = New System.Drawing.Size(86, 19)
        Me.lbl_runway_heading.TabIndex = 7
        Me.lbl_runway_heading.Text = "RWY HDG"
        '
        'gbx_landing_vspeeds
        '
        Me.gbx_landing_vspeeds.Controls.Add(Me.lbl_landing_vspeed_output)
        Me.gbx_landing_vspeeds.Controls.Add(Me.btn_compute_landing_vspeeds)
        Me.gbx_landing_vspeeds.Location = New System.Drawing.Point(10, 360)
        Me.gbx_landing_vspeeds.Name = "gbx_landing_vspeeds"
        Me.gbx_landing_vspeeds.Size = New System.Drawing.Size(760, 129)
        Me.gbx_landing_vspeeds.TabIndex = 1
        Me.gbx_landing_vspeeds.TabStop = False
        Me.gbx_landing_vspeeds.Text = "LANDING V-SPEEDS [KIAS]"
        '
        'lbl_landing_vspeed_output
        '
        Me.lbl_landing_vspeed_output.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_landing_vspeed_output.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_landing_vspeed_output.Location = New System.Drawing.Point(40, 16)
        Me.lbl_landing_vspeed_output.MinimumSize = New System.Drawing.Size(550, 90)
        Me.lbl_landing_vspeed_output.Name = "lbl_landing_vspeed_output"
        Me.lbl_landing_vspeed_output.Size = New System.Drawing.Size(550, 104)
        Me.lbl_landing_vspeed_output.TabIndex = 15
        Me.lbl_landing_vspeed_output.Text = "Set LDG Config!"
        Me.lbl_landing_vspeed_output.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_compute_landing_vspeeds
        '
        Me.btn_compute_landing_vspeeds.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btn_compute_landing_vspeeds.Location = New System.Drawing.Point(608, 59)
        Me.btn_compute_landing_vspeeds.Name = "btn_compute_landing_vspeeds"
        Me.btn_compute_landing_vspeeds.Size = New System.Drawing.Size(140, 58)
        Me.btn_compute_landing_vspeeds.TabIndex = 16
        Me.btn_compute_landing_vspeeds.Text = "Compute V-Speeds"
        Me.btn_compute_landing_vspeeds.UseVisualStyleBackColor = True
        '
        'gbx_landing_config
        '
        Me.gbx_landing_config.Controls.Add(Me.pgr_landing_weight)
        Me.gbx_landing_config.Controls.Add(Me.dud_aircraft_type_landing)
        Me.gbx_landing_config.Controls.Add(Me.lbl_weight_unit_landing)
        Me.gbx_landing_config.Controls.Add(Me.btn_set_landing_config)
        Me.gbx_landing_config.Controls.Add(Me.nud_landing_weight)
        Me.gbx_landing_config.Controls.Add(Me.lbl_landing_weight)
        Me.gbx_landing_config.Controls.Add(Me.cbx_icing_conditions)
        Me.gbx_landing_config.Controls.Add(Me.lbl_icing_conditions)
        Me.gbx_landing_config.Controls.Add(Me.lbl_aircraft_type_landing)
        Me.gbx_landing_config.Location = New System.Drawing.Point(10, 29)
        Me.gbx_landing_config.Name = "gbx_landing_config"
        Me.gbx_landing_config.Size = New System.Drawing.Size(759, 204)
        Me.gbx_landing_config.TabIndex = 0
        Me.gbx_landing_config.TabStop = False
        Me.gbx_landing_config.Text = "LANDING CONFIG"
        '
        'pgr_landing_weight
        '
        Me.pgr_landing_weight.ForeColor = System.Drawing.Color.MidnightBlue
        Me.pgr_landing_weight.Location = New System.Drawing.Point(610, 124)
        Me.pgr_landing_weight.Name = "pgr_landing_weight"
        Me.pgr_landing_weight.Size = New System.Drawing.Size(92, 7)
        Me.pgr_landing_weight.Step = 1
        Me.pgr_landing_weight.TabIndex = 15
        '
        'dud_aircraft_type_landing
        '
        Me.dud_aircraft_type_landing.ForeColor = System.Drawing.Color.MidnightBlue
        Me.dud_aircraft_type_landing.Items.Add("195")
        Me.dud_aircraft_type_landing.Items.Add("190")
        Me.dud_aircraft_type_landing.Items.Add("175")
        Me.dud_aircraft_type_landing.Items.Add("170")
        Me.dud_aircraft_type_landing.Location = New System.Drawing.Point(610, 34)
        Me.dud_aircraft_type_landing.Name = "dud_aircraft_type_landing"
        Me.dud_aircraft_type_landing.ReadOnly = True
        Me.dud_aircraft_type_landing.Size = New System.Drawing.Size(92, 26)
        Me.dud_aircraft_type_landing.TabIndex = 1
        Me.dud_aircraft_type_landing.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_weight_unit_landing
        '
        Me.lbl_weight_unit_landing.AutoSize = True
        Me.lbl_weight_unit_landing.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_weight_unit_landing.Location = New System.Drawing.Point(704, 100)
        Me.lbl_weight_unit_landing.Name = "lbl_weight_unit_landing"
        Me.lbl_weight_unit_landing.Size = New System.Drawing.Size(31, 19)
        Me.lbl_weight_unit_landing.TabIndex = 13
        Me.lbl_weight_unit_landing.Text = "kg"
        '
        'btn_set_landing_config
        '
        Me.btn_set_landing_config.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btn_set_landing_config.Location = New System.Drawing.Point(608, 134)
        Me.btn_set_landing_config.Name = "btn_set_landing_config"
        Me.btn_set_landing_config.Size = New System.Drawing.Size(140, 58)
        Me.btn_set_landing_config.TabIndex = 6
        Me.btn_set_landing_config.Text = "Set LDG Config"
        Me.btn_set_landing_config.UseVisualStyleBackColor = True
        '
        'nud_landing_weight
        '
        Me.nud_landing_weight.ForeColor = System.Drawing.Color.MidnightBlue
        Me.nud_landing_weight.Location = New System.Drawing.Point(610, 97)
        Me.nud_landing_weight.Name = "nud_landing_weight"
        Me.nud_landing_weight.Size = New System.Drawing.Size(92, 26)
        Me.nud_landing_weight.TabIndex = 5
        Me.nud_landing_weight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_landing_weight
        '
        Me.lbl_landing_weight.AutoSize = True
        Me.lbl_landing_weight.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_landing_weight.Location = New System.Drawing.Point(20, 97)
        Me.lbl_landing_weight.Name = "lbl_landing_weight"
        Me.lbl_landing_weight.Size = New System.Drawing.Size(163, 19)
        Me.lbl_landing_weight.TabIndex = 4
        Me.lbl_landing_weight.Text = "Landing Weight"
        '
        'cbx_icing_conditions
        '
        Me.cbx_icing_conditions.AutoSize = True
        Me.cbx_icing_conditions.Location = New System.Drawing.Point(687, 72)
        Me.cbx_icing_conditions.Name = "cbx_icing_conditions"
        Me.cbx_icing_conditions.Size = New System.Drawing.Size(15, 14)
        Me.cbx_icing_conditions.TabIndex = 3
        Me.cbx_icing_conditions.UseVisualStyleBackColor = True
        '
        'lbl_icing_conditions
        '
        Me.lbl_icing_conditions.AutoSize = True
        Me.lbl_icing_conditions.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_icing_conditions.Location = New System.Drawing.Point(20, 66)
        Me.lbl_icing_conditions.Name = "lbl_icing_conditions"
        Me.lbl_icing_conditions.Size = New System.Drawing.Size(185, 19)
        Me.lbl_icing_conditions.TabIndex = 2
        Me.lbl_icing_conditions.Text = "Icing Conditions"
        '
        'lbl_aircraft_type_landing
        '
        Me.lbl_aircraft_type_landing.AutoSize = True
        Me.lbl_aircraft_type_landing.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_aircraft_type_landing.Location = New System.Drawing.Point(20, 34)
        Me.lbl_aircraft_type_landing.Name = "lbl_aircraft_type_landing"
        Me.lbl_aircraft_type_landing.Size = New System.Drawing.Size(152, 19)
        Me.lbl_aircraft_type_landing.TabIndex = 0
        Me.lbl_aircraft_type_landing.Text = "Aircraft Type"
        '
        'tbp_about
        '
        Me.tbp_about.Controls.Add(Me.lkl_email)
        Me.tbp_about.Controls.Add(Me.rtb_about)
        Me.tbp_about.Location = New System.Drawing.Point(4, 29)
        Me.tbp_about.Name = "tbp_about"
        Me.tbp_about.Padding = New System.Windows.Forms.Padding(3)
        Me.tbp_about.Size = New System.Drawing.Size(781, 504)
        Me.tbp_about.TabIndex = 3
        Me.tbp_about.Text = "     ABOUT     "
        Me.tbp_about.UseVisualStyleBackColor = True
        '
        'lkl_email
        '
        Me.lkl_email.AutoSize = True
        Me.lkl_email.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lkl_email.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lkl_email.LinkColor = System.Drawing.Color.MidnightBlue
        Me.lkl_email.Location = New System.Drawing.Point(61, 428)
        Me.lkl_email.Name = "lkl_email"
        Me.lkl_email.Size = New System.Drawing.Size(658, 19)
        Me.lkl_email.TabIndex = 1
        Me.lkl_email.TabStop = True
        Me.lkl_email.Text = "contact@flightsim-tools.example"
        '
        'rtb_about
        '
        Me.rtb_about.ForeColor = System.Drawing.Color.MidnightBlue
        Me.rtb_about.Location = New System.Drawing.Point(48, 47)
        Me.rtb_about.Name = "rtb_about"
        Me.rtb_about.ReadOnly = True
        Me.rtb_about.Size = New System.Drawing.Size(683, 321)
        Me.rtb_about.TabIndex = 0
        Me.rtb_about.Text = resources.GetString("rtb_about.Text")
        '
        'lbl_warning
        '
        Me.lbl_warning.AutoSize = True
        Me.lbl_warning.ForeColor = System.Drawing.Color.OrangeRed
        Me.lbl_warning.Location = New System.Drawing.Point(33, 540)
        Me.lbl_warning.Name = "lbl_warning"
        Me.lbl_warning.Size = New System.Drawing.Size(724, 19)
        Me.lbl_warning.TabIndex = 1
        Me.lbl_warning.Text = "NOT FOR REAL WORLD AVIATION! FOR FLIGHT SIMULATION PURPOSES ONLY!"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "ERJ - Speed Calculator © 2013 Jan Example"
        Me.NotifyIcon1.Visible = True
        '
        'frm_main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.lbl_warning)
        Me.Controls.Add(Me.tab_main)
        Me.Font = New System.Drawing.Font("Lucida Console", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.MaximumSize = New System.Drawing.Size(800, 600)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frm_main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ERJ - SPEED CALCULATOR"
        Me.tab_main.ResumeLayout(False)
        Me.tpg_settings.ResumeLayout(False)
        Me.gbx_temperature.ResumeLayout(False)
        Me.gbx_pressure.ResumeLayout(False)
        Me.gbx_elevation.ResumeLayout(False)
        Me.gbx_weight.ResumeLayout(False)
        Me.tpg_takeoff_vspeeds.ResumeLayout(False)
        CType(Me.nud_takeoff_mode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_vspeed_output.ResumeLayout(False)
        Me.gbx_vspeed_output.PerformLayout()
        Me.gbx_takeoff_config.ResumeLayout(False)
        Me.gbx_takeoff_config.PerformLayout()
        CType(Me.nud_temperature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_pressure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_field_elevation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_takeoff_weight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpg_landing_vspeeds.ResumeLayout(False)
        Me.gbx_wind_conditions.ResumeLayout(False)
        Me.gbx_wind_conditions.PerformLayout()
        CType(Me.nud_wind_speed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_gusts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_wind_direction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_runway_heading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_landing_vspeeds.ResumeLayout(False)
        Me.gbx_landing_config.ResumeLayout(False)
        Me.gbx_landing_config.PerformLayout()
        CType(Me.nud_landing_weight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbp_about.ResumeLayout(False)
        Me.tbp_about.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tab_main As System.Windows.Forms.TabControl
    Friend WithEvents tpg_settings As System.Windows.Forms.TabPage
    Friend WithEvents tpg_takeoff_vspeeds As System.Windows.Forms.TabPage
    Friend WithEvents tpg_landing_vspeeds As System.Windows.Forms.TabPage
    Friend WithEvents lbl_warning As System.Windows.Forms.Label
    Friend WithEvents nud_takeoff_mode As System.Windows.Forms.NumericUpDown
    Friend WithEvents dud_flap_setting As System.Windows.Forms.DomainUpDown
    Friend WithEvents lbl_takeoff_mode As System.Windows.Forms.Label
    Friend WithEvents lbl_takeoff_flap_setting As System.Windows.Forms.Label
    Friend WithEvents lbl_aircraft_type_takeoff As System.Windows.Forms.Label
    Friend WithEvents lbl_field_elevation As System.Windows.Forms.Label
    Friend WithEvents lbl_pressure_altitude As System.Windows.Forms.Label
    Friend WithEvents tbx_pressure_altitude_output As System.Windows.Forms.TextBox
    Friend WithEvents lbl_barometric_pressure As System.Windows.Forms.Label
    Friend WithEvents btn_compute_takeoff_vspeeds As System.Windows.Forms.Button
    Friend WithEvents gbx_vspeed_output As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_takeoff_vspeed_output As System.Windows.Forms.Label
    Friend WithEvents lbl_weight As System.Windows.Forms.Label
    Friend WithEvents lbl_static_air_temperature As System.Windows.Forms.Label
    Friend WithEvents gbx_takeoff_config As System.Windows.Forms.GroupBox
    Friend WithEvents gbx_temperature As System.Windows.Forms.GroupBox
    Friend WithEvents gbx_pressure As System.Windows.Forms.GroupBox
    Friend WithEvents gbx_elevation As System.Windows.Forms.GroupBox
    Friend WithEvents gbx_weight As System.Windows.Forms.GroupBox
    Friend WithEvents rbn_temperature_f As System.Windows.Forms.RadioButton
    Friend WithEvents rbn_temperature_c As System.Windows.Forms.RadioButton
    Friend WithEvents rbn_pressure_inhg As System.Windows.Forms.RadioButton
    Friend WithEvents rbn_pressure_hpa As System.Windows.Forms.RadioButton
    Friend WithEvents rbn_elevation_m As System.Windows.Forms.RadioButton
    Friend WithEvents rbn_elevation_ft As System.Windows.Forms.RadioButton
    Friend WithEvents rbn_weight_kg As System.Windows.Forms.RadioButton
    Friend WithEvents rbn_weight_lbs As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_weight_unit_takeoff As System.Windows.Forms.Label
    Friend WithEvents lbl_temperature_unit As System.Windows.Forms.Label
    Friend WithEvents lbl_pressure_altitude_unit As System.Windows.Forms.Label
    Friend WithEvents lbl_pressure_unit As System.Windows.Forms.Label
    Friend WithEvents lbl_field_elevation_unit As System.Windows.Forms.Label
    Friend WithEvents btn_set_takeoff_config As System.Windows.Forms.Button
    Friend WithEvents nud_takeoff_weight As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_field_elevation As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_pressure As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_temperature As System.Windows.Forms.NumericUpDown
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents gbx_landing_config As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_aircraft_type_landing As System.Windows.Forms.Label
    Friend WithEvents cbx_icing_conditions As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_icing_conditions As System.Windows.Forms.Label
    Friend WithEvents nud_landing_weight As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_landing_weight As System.Windows.Forms.Label
    Friend WithEvents btn_set_landing_config As System.Windows.Forms.Button
    Friend WithEvents gbx_landing_vspeeds As System.Windows.Forms.GroupBox
    Friend WithEvents btn_compute_landing_vspeeds As System.Windows.Forms.Button
    Friend WithEvents lbl_landing_vspeed_output As System.Windows.Forms.Label
    Friend WithEvents lbl_weight_unit_landing As System.Windows.Forms.Label
    Friend WithEvents dud_aircraft_type_takeoff As System.Windows.Forms.DomainUpDown
    Friend WithEvents dud_aircraft_type_landing As System.Windows.Forms.DomainUpDown
    Friend WithEvents gbx_wind_conditions As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_wind_direction As System.Windows.Forms.Label
    Friend WithEvents lbl_runway_heading As System.Windows.Forms.Label
    Friend WithEvents nud_wind_direction As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_runway_heading As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_gusts As System.Windows.Forms.Label
    Friend WithEvents lbl_wind_speed As System.Windows.Forms.Label
    Friend WithEvents nud_wind_speed As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_gusts As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_degree_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_degree_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_kts_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_kts_1 As System.Windows.Forms.Label
    Friend WithEvents pgr_takeoff_weight As System.Windows.Forms.ProgressBar
    Friend WithEvents pgr_static_air_temperature As System.Windows.Forms.ProgressBar
    Friend WithEvents pgr_barometric_pressure As System.Windows.Forms.ProgressBar
    Friend WithEvents pgr_field_elevation As System.Windows.Forms.ProgressBar
    Friend WithEvents pgr_landing_weight As System.Windows.Forms.ProgressBar
    Friend WithEvents tbp_about As System.Windows.Forms.TabPage
    Friend WithEvents rtb_about As System.Windows.Forms.RichTextBox
    Friend WithEvents lkl_email As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_wind_warning As System.Windows.Forms.Label

End Class
