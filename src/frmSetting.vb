''' <summary>
''' Settings form for two taxi fare profiles, indexed 0 and 1, plus a window-maximize flag and a
''' start URL. Load copies the values held in cMain into designer text boxes, grouped into arrays so
''' both profiles are handled by the same loop. Update reads the boxes back into cMain, then writes
''' every profile field to main.ini under sections Cost0 and Cost1. Update depends on the arrays
''' that Load fills, so Load must run first.
''' </summary>
Public Class frmSetting

    Private TextName() As TextBox
    Private TextStartDis() As TextBox
    Private TextStartCost() As TextBox
    Private TextEndAdd() As TextBox
    Private TextEndCost() As TextBox

    Private Sub frmSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReDim TextName(1)
        ReDim TextStartDis(1)
        ReDim TextStartCost(1)
        ReDim TextEndAdd(1)
        ReDim TextEndCost(1)
        '-------------------------------
        TextName(0) = TextName0
        TextName(1) = TextName1
        '-------------------------------
        TextStartDis(0) = TextStartDis0
        TextStartDis(1) = TextStartDis1
        '-------------------------------
        TextStartCost(0) = TextStartCost0
        TextStartCost(1) = TextStartCost1
        '-------------------------------
        TextEndAdd(0) = TextEndAdd0
        TextEndAdd(1) = TextEndAdd1
        '-------------------------------
        TextEndCost(0) = TextEndCost0
        TextEndCost(1) = TextEndCost1
        '-------------------------------
        For cnt As Integer = 0 To 1
            ' Appending "" turns a Nothing name into an empty string.
            TextName(cnt).Text = cMain.taxi_Name(cnt) & ""
            TextStartDis(cnt).Text = cMain.taxi_Start_dis(cnt).ToString()
            TextStartCost(cnt).Text = cMain.taxi_Start_cost(cnt).ToString()
            TextEndCost(cnt).Text = cMain.taxi_End_cost(cnt).ToString
            TextEndAdd(cnt).Text = cMain.taxi_End_add(cnt).ToString
        Next
        ' Any stored value other than 0 checks the box.
        If cMain.windowMax = 0 Then chWindowMax.Checked = False Else chWindowMax.Checked = True
    End Sub

    Private Sub BtnSetUrl_Click(sender As Object, e As EventArgs) Handles BtnSetUrl.Click
        Dim d As String = TextUrl.Text
        If Mid(d, 1, 8) = "https://" Then
            If MsgBox("初期地点に設定", MsgBoxStyle.YesNo, "設定") = MsgBoxResult.Yes Then
                ' The URL is saved to the ini file and also applied to cMain.defUri for the
                ' current session.
                cMain.IniWrite(cMain.MainPath & "INI\main.ini", "web", "url", d)
                cMain.defUri = d
            End If
        End If
    End Sub

    Private Sub BtnUpdate_Click(sender As Object, e As EventArgs) Handles BtnUpdate.Click
        Dim iPath As String
        Dim mx As Integer
        '----------------------------
        'データの取得
        Try
            For cnt As Integer = 0 To 1
                cMain.taxi_Name(cnt) = TextName(cnt).Text
                ' The "0" prefix lets an empty box parse as 0. For example, "" becomes "0" and
                ' gives 0, and "120" becomes "0120" and gives 120. Non-numeric text throws an
                ' error. Fields already copied before the failing one stay changed in cMain.
                cMain.taxi_Start_dis(cnt) = CInt("0" & TextStartDis(cnt).Text)
                cMain.taxi_Start_cost(cnt) = CInt("0" & TextStartCost(cnt).Text)
                cMain.taxi_End_add(cnt) = CInt("0" & TextEndAdd(cnt).Text)
                cMain.taxi_End_cost(cnt) = CInt("0" & TextEndCost(cnt).Text)
            Next
        Catch ex As Exception
            MsgBox("入力項目に不正な値が入寮されています", MsgBoxStyle.OkOnly, "登録エラー")
            Exit Sub
        End Try
        '------------
        If Trim(TextName(0).Text) = "" Then
            MsgBox("左側の名称を空欄にはできません")
            Exit Sub
        End If
        '----------------------------
        'データの書き込み
        iPath = cMain.MainPath & "INI\main.ini"
        For cnt As Integer = 0 To 1
            Dim sec As String = "Cost" & cnt.ToString
            cMain.IniWrite(iPath, sec, "Name", cMain.taxi_Name(cnt))
            cMain.IniWrite(iPath, sec, "Start_Dis", cMain.taxi_Start_dis(cnt).ToString)
            cMain.IniWrite(iPath, sec, "Start_Cost", cMain.taxi_Start_cost(cnt).ToString)
            ' The Sub_ values are not editable here; they are written back exactly as cMain holds
            ' them.
            cMain.IniWrite(iPath, sec, "Sub_Add", cMain.taxi_Sub_add(cnt).ToString)
            cMain.IniWrite(iPath, sec, "Sub_Cost", cMain.taxi_Sub_cost(cnt).ToString)
            cMain.IniWrite(iPath, sec, "Sub_Dis", cMain.taxi_Sub_dis(cnt).ToString)
            cMain.IniWrite(iPath, sec, "End_Add", cMain.taxi_End_add(cnt).ToString)
            cMain.IniWrite(iPath, sec, "End_Cost", cMain.taxi_End_cost(cnt).ToString)
        Next
        '------------------------------------
        mx = 0
        ' Stored as 0 or 1, matching the test on 0 in Load.
        If chWindowMax.Checked = True Then mx = 1
        cMain.IniWrite(iPath, "Window", "max", mx.ToString)
        MsgBox("登録が完了しました", MsgBoxStyle.OkOnly, "登録")
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
