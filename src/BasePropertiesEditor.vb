''' <summary>
''' Dialog that starts from the current BaseProperties size and speed and, on OK, copies the three
''' spin values into propWidth, propHeight and propSpeed for the caller to read.
''' </summary>
Public Class BasePropertiesEditor
    Public propWidth As Integer
    Public propHeight As Integer
    Public propSpeed As Integer

    Private Sub BasePropertiesEditor_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        nudWidth.Value = BaseProperties.size.Width
        nudHeight.Value = BaseProperties.size.Height
        nudSpeed.Value = BaseProperties.speed
    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        propWidth = CInt(nudWidth.Value)
        propHeight = CInt(nudHeight.Value)
        propSpeed = CInt(nudSpeed.Value)
    End Sub
End Class
