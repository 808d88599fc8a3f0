' Sizes an orifice plate for a liquid or a gas from values typed into the form's text boxes. The
' state combo box decides which inputs are enabled and which formula BtC_Click applies. It also
' rewrites Label16, whose text later gives Export the flow name and unit. Each numeric box sends
' its KeyPress through CheckKeyPress, which filters keystrokes by sign and decimal-place limits.
' BtC_Click fills Txtd, TxtR and TxtRe, and BtE_Click saves every labelled field to a UTF-8 text
' file.
Option Explicit On

Public Class FRO

    Private Sub CmbState_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbState.SelectedIndexChanged

        ' Any other combo text, an empty one included, takes the gas branch, both here and in
        ' BtC_Click.
        If CmbState.Text = "液态" Then
            Me.TxtDensity.Enabled = True
            Me.TxtM.Enabled = False
            Me.TxtZ.Enabled = False
            Me.Txtk.Enabled = False
            Me.TxtT.Enabled = False
            ' The spaces split this label into a name and a unit for Export, so the unit must stay
            ' after at least one space.
            Label16.Text = "计算流量Q                     m3/h"
        Else
            Me.TxtDensity.Enabled = False
            Me.TxtM.Enabled = True
            Me.TxtZ.Enabled = True
            Me.Txtk.Enabled = True
            Me.TxtT.Enabled = True
            Label16.Text = "计算流量W                     kg/h"
        End If

    End Sub

    Public Sub CheckKeyPress(ByVal TargetTextBox As TextBox, ByVal e As System.Windows.Forms.KeyPressEventArgs, Optional ByVal Minus As Boolean = False, Optional ByVal DecimalCount As Integer = 0)
        ' 检查键人数字是否合法
        ' Minus：是否可以输入负数
        ' DecimalCount：小数位数
        Dim bFlag As Boolean = False
        ' Character codes: 45 is the minus sign, 46 the point, 8 backspace, 13 Enter, and 48 to 57
        ' the digits.
        Select Case Asc(e.KeyChar)
            Case 45
                ' A minus passes only when negatives are allowed and the caret is at position 0.
                If Not (TargetTextBox.SelectionStart = 0 And Minus) Then bFlag = True
            Case 46
                If DecimalCount <= 0 Then
                    bFlag = True
                Else
                    ' A point passes only if none exists yet and no more than DecimalCount
                    ' characters follow the caret. For "123456" with DecimalCount 5 and the caret
                    ' at 0, 6 > 5 refuses it, while at caret 1 it would leave "1.23456".
                    If Not (InStr(TargetTextBox.Text, ".") = 0 And Len(TargetTextBox.Text) - TargetTextBox.SelectionStart <= DecimalCount) Then bFlag = True
                End If
            Case 8, 13
                ' 退格键、回车键，直接允许输入
            Case 48 To 57
                ' Once the decimals are full, digits are refused after the point only; the
                ' integer part before it can still be edited.
                If InStr(TargetTextBox.Text, ".") > 0 Then
                    ' 已经输入了小数点
                    If TargetTextBox.SelectionStart >= InStr(TargetTextBox.Text, ".") Then
                        ' 插入指针在小数点之后
                        If Len(TargetTextBox.Text) - InStr(TargetTextBox.Text, ".") >= DecimalCount Then
                            ' 已经输入够了小数位数
                            bFlag = True
                        End If
                    Else
                        ' 插入点在小数点或之前：整数部分不受小数位数限制
                    End If
                End If
            ' Every other key, letters and spaces included, is refused.
            Case Else
                bFlag = True
        End Select
        ' 如果 bFlag = True，则表示已输入非法的字符
        e.Handled = bFlag
    End Sub

    ''' <summary>
    ''' Each handler passes its own box with a fixed limit: five decimals for most fields, ten for
    ''' viscosity and both pressures, and eight for C. Only TxtT, TxtP1 and TxtP2 accept a leading
    ''' minus.
    ''' </summary>
    Private Sub TxtDensity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDensity.KeyPress
        CheckKeyPress(CType(sender, System.Windows.Forms.TextBox), e, False, 5)
    End Sub

    Private Sub TxtM_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtM.KeyPress
        CheckKeyPress(CType(sender, System.Windows.Forms.TextBox), e, False, 5)
    End Sub

    Private Sub Txtk_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txtk.KeyPress
        CheckKeyPress(CType(sender, System.Windows.Forms.TextBox), e, False, 5)
    End Sub

    Private Sub TxtZ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtZ.KeyPress
        CheckKeyPress(CType(sender, System.Windows.Forms.TextBox), e, False, 5)
    End Sub

    Private Sub TxtViscosity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtViscosity.KeyPress
        CheckKeyPress(CType(sender, System.Windows.Forms.TextBox), e, False, 10)
    End Sub

    Private Sub TxtC_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtC.KeyPress
        CheckKeyPress(CType(sender, System.Windows.Forms.TextBox), e, False, 8)
    End Sub

    Private Sub TxtPD_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPD.KeyPress
        CheckKeyPress(CType(sender, System.Windows.Forms.TextBox), e, False, 5)
    End Sub

    Private Sub TxtQ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtQ.KeyPress
        CheckKeyPress(CType(sender, System.Windows.Forms.TextBox), e, False, 5)
    End Sub

    Private Sub TxtT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtT.KeyPress
        CheckKeyPress(CType(sender, System.Windows.Forms.TextBox), e, True, 5)
    End Sub

    Private Sub TxtP1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtP1.KeyPress
        CheckKeyPress(CType(sender, System.Windows.Forms.TextBox), e, True, 10)
    End Sub

    Private Sub TxtP2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtP2.KeyPress
        CheckKeyPress(CType(sender, System.Windows.Forms.TextBox), e, True, 10)
    End Sub

    Private Sub BtC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtC.Click

        ' Val turns blank or non-numeric text into 0, so a missing required input fails the zero
        ' checks below and leaves D and Re at 0.
        Dim R, L, Density, D, Q, C, Pd, k, p1, p2, M, T, Z, Re, u As Single

        Density = Val(TxtDensity.Text)
        Q = Val(TxtQ.Text)
        C = Val(TxtC.Text)
        Pd = Val(TxtPD.Text) / 1000
        p1 = Val(TxtP1.Text)
        p2 = Val(TxtP2.Text)
        M = Val(TxtM.Text)
        Z = Val(TxtZ.Text)
        ' The entered temperature gets 273 added before it enters M/(Z*T) in the gas formula.
        T = Val(TxtT.Text) + 273
        k = Val(Txtk.Text)
        u = Val(TxtViscosity.Text)

        ' From here a failing statement is skipped and the remaining results are still written to
        ' the boxes.
        On Error Resume Next
        If CmbState.Text = "液态" Then
            If (Q <> 0) And (C <> 0) And (p1 <> 0) And (Density <> 0) Then
                D = 1000 * Math.Sqrt(Q / (128.45 * C * Math.Sqrt((p1 - p2) * 1000000000 / Density)))
                If u <> 0 Then Re = Pd * (Q * Density / (2826 * Pd ^ 2)) / u
            End If
            ' For a liquid the stage count grows with the pressure drop: p1 5 and p2 1 give L =
            ' 1.6, which triggers the warning below.
            L = (p1 - p2) / 2.5
        Else
            If (Q <> 0) And (C <> 0) And (p1 <> 0) And (Z <> 0) And (k <> 0) And (M <> 0) Then
                D = 1000 * Math.Sqrt(Q / (43.78 * C * p1 * 1000000 * Math.Sqrt((M / (Z * T)) * (k / (k - 1)) * ((p2 / p1) ^ (2 / k) - (p2 / p1) ^ ((k + 1) / k)))))
                If u <> 0 Then Re = Pd * (Q / (2826 * Pd ^ 2)) / u
            End If
            ' For a gas it follows the pressure ratio: p1 1 and p2 0.1 give -3.85 × log10(0.1) =
            ' 3.85.
            L = -3.85 * Math.Log10(p2 / p1)
        End If
        ' D was built with a factor of 1000, and the same factor is divided out here against Pd.
        R = D / (1000 * Pd)
        TxtR.Text = R
        Txtd.Text = D
        ' Re is shown multiplied by 1000. These assignments rely on implicit Single-to-String
        ' conversion.
        TxtRe.Text = Re * 1000
        ' The warning appears whenever L exceeds 1, after the results are already in the boxes.
        If L > 1 Then MsgBox("至少选用 " & L & " 级孔板，需按 HG/T-20570-3.0.2 核算后再计算各级孔板！" & _
                             "注：以上计算数据不可用！")

    End Sub

    Private Sub BtE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtE.Click
        Using Dialog As New SaveFileDialog
            Dialog.Filter = "文本文件 (*.txt)|*.txt"
            ' Export runs only when the user confirms a file name, so cancelling writes nothing.
            If Dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then Export(Dialog.FileName)
        End Using
    End Sub

    Public Sub Export(ByVal FileName As String)
        ' 每行一项：名称：数值 单位，名称与单位取自标签
        Dim Fields(,) As Control = {{Label20, TxtFluid}, {Label19, CmbState}, {Label18, TxtDensity}, {Label13, TxtM}, {Label12, TxtZ}, {Label11, Txtk}, {Label4, TxtViscosity}, {Label1, TxtC}, {Label17, TxtPD}, {Label16, TxtQ}, {Label21, TxtT}, {Label15, TxtP1}, {Label14, TxtP2}, {Label2, Txtd}, {Label3, TxtR}, {Label5, TxtRe}}
        Dim Lines As String = ""
        For i As Integer = 0 To Fields.GetUpperBound(0)
            Dim Words() As String = Fields(i, 0).Text.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            Lines &= Words(0) & "：" & Fields(i, 1).Text
            If Words.Length > 1 Then Lines &= " " & Words(1)
            Lines &= vbCrLf
        Next
        ' WriteAllText replaces any existing file with the joined lines.
        System.IO.File.WriteAllText(FileName, Lines, System.Text.Encoding.UTF8)
    End Sub
End Class
