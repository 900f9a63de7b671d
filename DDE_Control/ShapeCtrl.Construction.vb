Imports Gigasoft.ProEssentials
Imports DDE_Control.SubCtrls

Partial Public Class ShapeCtrl
    Inherits System.Windows.Forms.UserControl

    Dim BARDisabled As Boolean = False
    Dim PreventUpdate As Boolean = True 'this is needed because otherwise whenever you switch parameters the 
    'trackbars change and disable the Kp and Kd controls. for this purpose when disabled, during the parameter selection the UI is not updated

    Dim DRCInterpoledMode As Boolean = False

    Public Sub New(ByVal addr As String)

        ' Assigned before InitializeComponent and LoadCtrlParams, so the address is already set
        ' when they run.
        Address = addr

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.


        DisegnaGrafico(Pego1, Enums.SGraphPlottingMethod.Line)
        DisegnaGrafico(Pego2, Enums.SGraphPlottingMethod.Line)
        DisegnaGrafico(Pego3, Enums.SGraphPlottingMethod.Line)
        DisegnaGrafico(Pego4, Enums.SGraphPlottingMethod.Line)

        ' A mode's list index comes from the order of these calls; reordering them changes which
        ' mode each index selects.
        shape_mode.Items.Add("Exponential - Auto")
        shape_mode.Items.Add("Exponential - Digital RC")
        shape_mode.Items.Add("Exponential - Fast")
        shape_mode.Items.Add("Custom - Single Shape")
        shape_mode.Items.Add("Custom - Multishape Shape")

        ' Runs while PreventUpdate is still True, so handlers raised by this selection do not
        ' update the UI. Index 0 is "Exponential - Auto".
        shape_mode.SelectedIndex = 0

        ' Called before PreventUpdate is cleared, so values set on the controls while loading do
        ' not trigger UI updates.
        LoadCtrlParams()

        ' Cleared only after the mode selection and the parameter load, so the change events they
        ' raise during construction leave the UI untouched.
        PreventUpdate = False
    End Sub


End Class
