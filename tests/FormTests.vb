''' <summary>
''' Drives the forms as the program joins them, one job a test; the pads' mouse events are the pen.
''' </summary>
Public Class FormTests
    ''' <summary>
    ''' Replays one stroke: a left-button down at the first point, a move to each later point, and
    ''' an up at the last. Each call starts a new stroke in the stub pad, so two calls give two
    ''' lines in SigString.
    ''' </summary>
    Private Shared Sub Sign(ByVal pad As Control, ByVal ParamArray points As Point())
        ' GetMethod on Control finds the protected OnMouse handlers, and Invoke dispatches them
        ' virtually, so the pad's overrides run without a real mouse.
        Dim raise = Sub(name As String, p As Point) GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(pad, {New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)})
        raise("OnMouseDown", points.First())
        For Each p As Point In points.Skip(1)
            raise("OnMouseMove", p)
        Next
        raise("OnMouseUp", points.Last())
    End Sub

    <Fact>
    Sub LoadShowsTheSettingsAndFitsThePadToATallerTablet()
        ' These shared values are set before Show because the label assertions expect them to
        ' appear once the form is shown.
        intCompressionMode = 1 : intEncryptionMode = 2 : strEncData = "key data"
        Dim display As New frmSignDisplay()
        display.Show()
        Assert.Equal("CompressionMode=1, EncryptionMode=2", display.lblEncCom.Text)
        Assert.Equal("Encryption Data:key data", display.lblEncData.Text)
        Dim tall As New frmSignDisplay()
        Dim pad = tall.AxSigPlus1
        Dim oldHeight As Integer = pad.Height
        ' With 2000 by 1000 logical units the tablet is 2:1, so the asserts expect the pad's
        ' height to become half its width, which is taller than the designer's pad.
        pad.TabletLogicalYSize = 1000
        tall.Show()
        ' 132 for the designer's width of 264; Mono's fonts may scale the form first.
        Assert.Equal(pad.Width \ 2, pad.Height)
        Assert.True(pad.Height > oldHeight)
        Assert.Equal(pad.Height + 125, tall.Height)
        Assert.Equal({pad.Bottom + 52, pad.Bottom + 52, pad.Bottom + 12, pad.Bottom + 32}, {tall.cmdBack.Top, tall.cmdLoadSig.Top, tall.lblEncCom.Top, tall.lblEncData.Top})
    End Sub

    <Fact>
    Sub BackClearsThePadAndShowsANewFrmSign()
        Dim display As New frmSignDisplay()
        display.Show()
        ' The stub records strokes only while TabletState is 1, so this is set after Show and
        ' before signing.
        display.AxSigPlus1.TabletState = 1
        Sign(display.AxSigPlus1, New Point(10, 10), New Point(50, 40))
        ' The snapshot lets Except isolate the frmSign that Back opens, even if other tests left
        ' frmSign forms open.
        Dim before = Application.OpenForms.OfType(Of frmSign)().ToList()
        display.cmdBack.PerformClick()
        Assert.Equal("", display.AxSigPlus1.SigString)
        Assert.False(display.Visible)
        Assert.True(Application.OpenForms.OfType(Of frmSign)().Except(before).Single().Visible)
    End Sub

    <Fact>
    Sub SaveHandsTheSignatureToFrmSignDisplayWhoseLoadSignatureShowsIt()
        Dim signForm As New frmSign()
        signForm.Show()
        Sign(signForm.AxSigPlus1, New Point(20, 30), New Point(60, 80), New Point(120, 40))
        Sign(signForm.AxSigPlus1, New Point(200, 20), New Point(240, 90))
        signForm.txtEncData.Text = "secret"
        signForm.nudComMode.Value = 1
        signForm.nudEncMode.Value = 2
        signForm.cmdSaveSig.PerformClick()
        Assert.False(signForm.Visible)
        Dim display = Application.OpenForms.OfType(Of frmSignDisplay)().Last()
        Assert.Equal("CompressionMode=1, EncryptionMode=2", display.lblEncCom.Text)
        Assert.Equal("Encryption Data:secret", display.lblEncData.Text)
        ' Both pads' modes are zeroed so that SigString compares the plain logical points;
        ' encrypted output would differ, because each encryption uses a fresh random IV.
        display.cmdLoadSig.PerformClick()
        For Each pad In {signForm.AxSigPlus1, display.AxSigPlus1}
            pad.SigCompressionMode = 0 : pad.EncryptionMode = 0
        Next
        Assert.NotEqual("", display.AxSigPlus1.SigString)
        Assert.Equal(signForm.AxSigPlus1.SigString, display.AxSigPlus1.SigString)
    End Sub
End Class
