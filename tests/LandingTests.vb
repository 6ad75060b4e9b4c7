Public Class LandingTests
    <Fact>
    Public Sub LandingWeightTakesTheTypeLimitsAndSetLdgConfigAcceptsIt()
        Using form = MainWindow.Open()
            form.tab_main.SelectedTab = form.tpg_landing_vspeeds
            form.dud_aircraft_type_landing.SelectedItem = "170"
            Assert.Equal({22000D, 37000D}, {form.nud_landing_weight.Minimum, form.nud_landing_weight.Maximum})
            MainWindow.TypeInto(form.nud_landing_weight, 30000)
            Assert.Equal({22000, 37000, 30000}, {form.pgr_landing_weight.Minimum, form.pgr_landing_weight.Maximum, form.pgr_landing_weight.Value})
            form.btn_set_landing_config.PerformClick()
            Assert.Equal("LDG Config set!", form.lbl_landing_vspeed_output.Text)
        End Using
    End Sub
End Class
