' Partial DevExpress user control that holds a designer component container and six pairs of
' integer X and Y fields, one pair for each of six named panels.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PanelWebGeneralSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each X and Y pair starts at zero, the default for Integer fields, until assigned.
    ''' </summary>
    Private StartpnlArrivalDateX As Integer
    Private StartpnlArrivalDateY As Integer

    Private StartpnlDepartureDateX As Integer
    Private StartpnlDepartureDateY As Integer

    Private StartpnlBedroomsX As Integer
    Private StartpnlBedroomsY As Integer

    Private StartpnlGuestsX As Integer
    Private StartpnlGuestsY As Integer

    Private StartpnlLocationX As Integer
    Private StartpnlLocationY As Integer

    Private StartpnlSearchX As Integer
    Private StartpnlSearchY As Integer
End Class
