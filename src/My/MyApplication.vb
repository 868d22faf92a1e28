' At application startup, recolors the Qios global color scheme's VistaBlack entries so that
' ribbon forms, captions, balloons, panels and buttons draw in a light blue palette with white
' borders.
Imports Qios.DevSuite.Components

Namespace My

    Partial Class MyApplication

        ''' <summary>
        ''' Handles the application framework's Startup event, which runs before the main form is
        ''' created. Only the VistaBlack entries are set here.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

            With QColorScheme.Global
                ' FromArgb with alpha 255 gives the same opaque color as the three-argument form
                ' used below, for example (0, 175, 240).
                .RibbonFormBackground1.SetColor("VistaBlack", Color.FromArgb(255, 0, 175, 240), False)
                .RibbonFormBackground2.SetColor("VistaBlack", Color.FromArgb(0, 175, 240), False)
                .RibbonFormBorder.SetColor("VistaBlack", Color.White, False)
                ' The inactive border's blue component is 200 rather than the 240 used elsewhere.
                .RibbonFormInactiveBorder.SetColor("VistaBlack", Color.FromArgb(0, 175, 200), False)
                .RibbonFormInactiveBackground1.SetColor("VistaBlack", Color.FromArgb(255, 0, 175, 220), False)
                .CompositeBalloonBorder.SetColor("VistaBlack", Color.FromArgb(0, 175, 240), False)
                .RibbonCaptionBackground1.SetColor("VistaBlack", Color.FromArgb(0, 175, 240), False)
                .RibbonCaptionBackground2.SetColor("VistaBlack", Color.FromArgb(0, 175, 240), False)
                .RibbonCaptionBorder.SetColor("VistaBlack", Color.FromArgb(0, 175, 240), False)
                ' Both panel gradient stops are fully transparent, so only the white panel border
                ' carries color.
                .PanelBackground1.SetColor("VistaBlack", Color.Transparent, False)
                .PanelBackground2.SetColor("VistaBlack", Color.Transparent, False)
                .PanelBorder.SetColor("VistaBlack", Color.White, False)
                .ButtonBackground1.SetColor("VistaBlack", Color.FromArgb(0, 175, 240), False)
                .ButtonBackground2.SetColor("VistaBlack", Color.FromArgb(0, 175, 240), False)
                .ButtonBorder.SetColor("VistaBlack", Color.White, False)
            End With

        End Sub

    End Class


End Namespace
