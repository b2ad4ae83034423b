' Lets the user view and edit a 20-row table of settings held in seven arrays on Form1, and saves
' them under the current user's registry key. On load, each row's seven cells are filled from the
' same index of those arrays. Button1 copies the grid back into the arrays, calls reg_write to
' store each array as one registry value, and records the selected row in Form1.band_no. While a
' cell in certain numeric columns is being edited, a keypress filter limits the characters that
' can be typed.
Imports Microsoft.Win32

Public Class Form2
    '************************************************
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' RowCount must be set before the loop so that Rows(0) to Rows(19) exist, and Form1's
        ' arrays must hold at least 20 entries.
        DataGridView1.RowCount = 20
        For i = 0 To 19
            DataGridView1.Rows(i).Cells(0).Value = Form1.setumei(i)
            DataGridView1.Rows(i).Cells(1).Value = Form1.base_f(i)
            DataGridView1.Rows(i).Cells(2).Value = Form1.low_f(i)
            DataGridView1.Rows(i).Cells(3).Value = Form1.hi_f(i)
            DataGridView1.Rows(i).Cells(4).Value = Form1.offset_f(i)
            DataGridView1.Rows(i).Cells(5).Value = Form1.teibai(i)
            DataGridView1.Rows(i).Cells(6).Value = Form1.gyaku(i)
        Next i
    End Sub
    Public Sub reg_write()
        Dim key As RegistryKey
        Dim i As Integer
        ' Each array has 20 slots (0 To 19), one per row, because SetValue with a String array
        ' writes a single multi-string value.
        Dim w1(19) As String
        Dim w2(19) As String
        Dim w3(19) As String
        Dim w4(19) As String
        Dim w5(19) As String
        Dim w6(19) As String
        Dim w7(19) As String

        'レジストリキーを開く
        'キーが存在しないときは、新しく作成される
        key = Registry.CurrentUser.CreateSubKey(
                    "Software\" & "garlenor-program\" & Form1.reg_name)
        'レジストリへの書き込み
        For i = 0 To 19
            w1(i) = Form1.setumei(i)
            ' Each entry is converted to String on assignment, so numeric settings are stored as
            ' text.
            w2(i) = Form1.base_f(i)
            w3(i) = Form1.low_f(i)
            w4(i) = Form1.hi_f(i)
            w5(i) = Form1.offset_f(i)
            w6(i) = Form1.teibai(i)
            w7(i) = Form1.gyaku(i)
        Next i
        key.SetValue("setumei", w1)
        key.SetValue("base_f", w2)
        key.SetValue("low_f", w3)
        key.SetValue("hi_f", w4)
        key.SetValue("offset_f", w5)
        key.SetValue("teibai", w6)
        key.SetValue("gyaku", w7)
        'レジストリキーを閉じる
        key.Close()
    End Sub
    '***********************************************
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim i As Integer
        For i = 0 To 19
            ' Cell values are Object and are converted to each array's element type here, so an
            ' empty or non-convertible cell fails at this step.
            Form1.setumei(i) = DataGridView1.Rows(i).Cells(0).Value
            Form1.base_f(i) = DataGridView1.Rows(i).Cells(1).Value
            Form1.low_f(i) = DataGridView1.Rows(i).Cells(2).Value
            Form1.hi_f(i) = DataGridView1.Rows(i).Cells(3).Value
            Form1.offset_f(i) = DataGridView1.Rows(i).Cells(4).Value
            Form1.teibai(i) = DataGridView1.Rows(i).Cells(5).Value
            Form1.gyaku(i) = DataGridView1.Rows(i).Cells(6).Value
        Next i
        ' The arrays are updated first because reg_write reads from Form1's arrays, not from the
        ' grid.
        reg_write()
        Form1.band_no = DataGridView1.CurrentCell.RowIndex
    End Sub

    '入力時に資格判定処理
    Private Sub DataGridView1_EditingControlShowing(
                    sender As Object,
                    e As DataGridViewEditingControlShowingEventArgs
                  ) Handles DataGridView1.EditingControlShowing

        If TypeOf (e.Control) Is DataGridViewTextBoxEditingControl Then
            Dim dgv As DataGridView = CType(sender, DataGridView)
            Dim tb As DataGridViewTextBoxEditingControl = CType(e.Control, DataGridViewTextBoxEditingControl)
            ' The editing control is reused across cells, so removing the handler first stops it
            ' stacking up. It is then re-added only for the five listed columns, which leaves
            ' other columns unrestricted.
            RemoveHandler tb.KeyPress, AddressOf dataGridViewTextBox_KeyPress
            If (dgv.CurrentCell.OwningColumn.Name = "syokichi") Then
                AddHandler tb.KeyPress, AddressOf dataGridViewTextBox_KeyPress
            End If
            If (dgv.CurrentCell.OwningColumn.Name = "low") Then
                AddHandler tb.KeyPress, AddressOf dataGridViewTextBox_KeyPress
            End If
            If (dgv.CurrentCell.OwningColumn.Name = "hi") Then
                AddHandler tb.KeyPress, AddressOf dataGridViewTextBox_KeyPress
            End If
            If (dgv.CurrentCell.OwningColumn.Name = "offset") Then
                AddHandler tb.KeyPress, AddressOf dataGridViewTextBox_KeyPress
            End If
            If (dgv.CurrentCell.OwningColumn.Name = "teibai") Then
                AddHandler tb.KeyPress, AddressOf dataGridViewTextBox_KeyPress
            End If
        End If
    End Sub

    '入力制限
    '半角数字、「.」(ピリオド)、「+」「-」、BackSpaceのみ入力を受け付ける。
    Private Sub dataGridViewTextBox_KeyPress(sender As Object,
                e As KeyPressEventArgs)
        ' Only single characters are checked, not their position. For example, "a" is discarded,
        ' while "1-.+" is accepted.
        If Not (IsNumeric(e.KeyChar) Or e.KeyChar = "." Or e.KeyChar = "+" Or e.KeyChar = "-" Or e.KeyChar = ChrW(Keys.Back)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

    End Sub

End Class
