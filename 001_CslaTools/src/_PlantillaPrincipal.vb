' Picks the form's Krypton palette at load from the "Tema" app setting: "Negro" selects kpNegro
' and any other value selects kpUbuntu. If the setting is missing, the palette mode is left
' unchanged.
Imports System.Configuration

Public Class _PlantillaPrincipal
    ''' <summary>
    ''' Overridable, so derived forms can replace or extend this theme step.
    ''' </summary>
    Public Overridable Sub _PlantillaPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If (ConfigurationManager.AppSettings("Tema") Is Nothing) = False Then
            Me.kmCslaTools.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Custom

            If ConfigurationManager.AppSettings("Tema") = "Negro" Then
                Me.kmCslaTools.GlobalPalette = Me.kpNegro
            Else
                Me.kmCslaTools.GlobalPalette = Me.kpUbuntu
            End If
            System.Diagnostics.Debug.Print("Aplicación del Tema Estándar existosa")
        End If

    End Sub
End Class
