' Each job of the window, run on the form as the program builds it.
Public Class FROTests

    Private Shared Function ShownForm() As Global.FRO.FRO
        Dim Form As New Global.FRO.FRO
        ' PerformClick does nothing while the form is hidden.
        Form.Show()
        Return Form
    End Function

    ' Raises KeyPress on the box, so that the form's own handler filters the key.
    Private Shared Function Refused(ByVal Box As TextBox, ByVal Text As String, ByVal Caret As Integer, ByVal Key As Char) As Boolean
        Box.Text = Text
        ' The filter decides by caret position as well as by key, so the caret is set before the
        ' key is raised; a minus is judged at index 0 differently from index 1.
        Box.SelectionStart = Caret
        Dim e As New KeyPressEventArgs(Key)
        ' OnKeyPress is protected, so reflection invokes it to raise KeyPress on the box; the
        ' form's handler refuses a key by setting Handled to True.
        GetType(TextBox).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Box, New Object() {e})
        Return e.Handled
    End Function

    ''' <summary>
    ''' Values lists one entry per box, in the order of Boxes, split on commas; an empty entry
    ''' leaves its box blank, and fewer than eleven entries would throw.
    ''' </summary>
    Private Shared Sub Calculate(ByVal Form As Global.FRO.FRO, ByVal State As String, ByVal Values As String)
        Form.CmbState.Text = State
        Dim Boxes() As TextBox = {Form.TxtDensity, Form.TxtM, Form.TxtZ, Form.Txtk, Form.TxtT, Form.TxtQ, Form.TxtC, Form.TxtPD, Form.TxtP1, Form.TxtP2, Form.TxtViscosity}
        Dim Parts() As String = Values.Split(","c)
        For i As Integer = 0 To Boxes.Length - 1
            Boxes(i).Text = Parts(i)
        Next
        ' The form must already be shown, as ShownForm does, or the click is lost.
        Form.BtC.PerformClick()
    End Sub

    <Fact>
    Public Sub StartShowsNotesIconAndLiquidState()
        Using Form As Global.FRO.FRO = ShownForm()
            Assert.Contains("HG/T 20570", Form.TextBox2.Text)
            Assert.NotNull(Form.Icon)
            Assert.Equal("液态", Form.CmbState.Text)
            Assert.True(Form.TxtDensity.Enabled)
            Assert.False(Form.TxtM.Enabled Or Form.TxtZ.Enabled Or Form.Txtk.Enabled Or Form.TxtT.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub StateSwitchesFieldsAndFlowUnit()
        Using Form As Global.FRO.FRO = ShownForm()
            For Each State As String In New String() {"气态", "蒸汽"}
                ' Selecting liquid first makes each pass a change of state, so the switch from
                ' liquid is exercised for both gas and steam.
                Form.CmbState.SelectedItem = "液态"
                Form.CmbState.SelectedItem = State
                Assert.False(Form.TxtDensity.Enabled)
                Assert.True(Form.TxtM.Enabled And Form.TxtZ.Enabled And Form.Txtk.Enabled And Form.TxtT.Enabled)
                Assert.EndsWith("kg/h", Form.Label16.Text)
            Next
            Form.CmbState.SelectedItem = "液态"
            Assert.True(Form.TxtDensity.Enabled)
            Assert.False(Form.TxtM.Enabled)
            Assert.EndsWith("m3/h", Form.Label16.Text)
        End Using
    End Sub

    <Fact>
    Public Sub KeyFilterTakesOnlyValidNumbers()
        Using Form As Global.FRO.FRO = ShownForm()
            Assert.True(Refused(Form.TxtDensity, "12", 2, "a"c))
            Assert.False(Refused(Form.TxtDensity, "12", 2, "3"c))
            ' A second point is refused, while a first point at the end is taken.
            Assert.True(Refused(Form.TxtDensity, "1.2", 3, "."c))
            Assert.False(Refused(Form.TxtDensity, "12", 2, "."c))
            Assert.False(Refused(Form.TxtT, "12", 0, "-"c))
            Assert.True(Refused(Form.TxtT, "12", 1, "-"c))
            Assert.True(Refused(Form.TxtDensity, "12", 0, "-"c))
            ' The text 1.23456 already has five digits after the point, so a sixth is refused;
            ' 1.2345 has four, so a fifth is accepted.
            Assert.True(Refused(Form.TxtDensity, "1.23456", 7, "7"c))
            Assert.False(Refused(Form.TxtDensity, "1.2345", 6, "6"c))
        End Using
    End Sub

    <Fact>
    Public Sub CalculatesLiquidAndLeavesZeroWithoutFlow()
        Using Form As Global.FRO.FRO = ShownForm()
            ' Here density is 1000 and Q is 10, with M, Z, k and T left blank for liquid, then C
            ' 0.6, PD 50, P1 1.0, P2 0.8 and viscosity 1.
            Calculate(Form, "液态", "1000,,,,,10,0.6,50,1.0,0.8,1")
            Assert.Equal(17.03, CDbl(Form.Txtd.Text), 2)
            Assert.Equal(0.3407, CDbl(Form.TxtR.Text), 4)
            Assert.Equal(70771, CDbl(Form.TxtRe.Text), 0)
            ' With Q blank, d and Re read as zero.
            Calculate(Form, "液态", "1000,,,,,,0.6,50,1.0,0.8,1")
            Assert.Equal(0, CDbl(Form.Txtd.Text))
            Assert.Equal(0, CDbl(Form.TxtRe.Text))
        End Using
    End Sub

    <Fact>
    Public Sub CalculatesGas()
        ' W 1000 kg/h of air, M 29, Z 1, k 1.4, 27 ℃, P2/P1 0.8: by hand d 17.574 mm, β 0.35148, Re 393174.
        Using Form As Global.FRO.FRO = ShownForm()
            ' Density is blank for gas, and Q is 1000, read in kg/h.
            Calculate(Form, "气态", ",29,1,1.4,27,1000,0.6,50,1.0,0.8,0.018")
            Assert.Equal(17.574, CDbl(Form.Txtd.Text), 2)
            Assert.Equal(0.3515, CDbl(Form.TxtR.Text), 4)
            ' The 1.0 is a Double, so it is an absolute tolerance rather than a count of decimal
            ' places.
            Assert.Equal(393174, CDbl(Form.TxtRe.Text), 1.0)
        End Using
    End Sub

    <Fact>
    Public Sub ExportsInputsAndResults()
        ' GetTempFileName creates the file before Export writes to it.
        Dim FileName As String = IO.Path.GetTempFileName()
        Using Form As Global.FRO.FRO = ShownForm()
            Form.TxtFluid.Text = "水"
            Calculate(Form, "液态", "1000,,,,,10,0.6,50,1.0,0.8,1")
            Form.Export(FileName)
            Dim Lines As String = IO.File.ReadAllText(FileName)
            Assert.Contains("介质：水", Lines)
            Assert.Contains("计算流量Q：10 m3/h", Lines)
            ' The expected d is taken from the box, so the export must carry the same text that
            ' the form shows.
            Assert.Contains("孔板孔径d：" & Form.Txtd.Text & " mm", Lines)
        End Using
        IO.File.Delete(FileName)
    End Sub

End Class
