Imports Microsoft.Win32

''' <summary>
''' The arrays below are indexed by band number 0 to 19. On a fresh start with no saved settings,
''' the numeric arrays stay at 0 and gyaku at False.
''' </summary>
Public Class Form1
    'バンド設定(Form2の表の各列、20バンド分)
    Public setumei(19) As String
    Public base_f(19) As Double
    Public low_f(19) As Double
    Public hi_f(19) As Double
    Public offset_f(19) As Double
    Public teibai(19) As Double
    Public gyaku(19) As Boolean
    'レジストリのキー名(Software\garlenor-program\の下)
    Public reg_name As String = "N-VFO"
    '選択中のバンド
    Public band_no As Integer = 0
    '************************************************
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim key As RegistryKey
        Dim i As Integer

        '設定名の初期値は空文字(Nothingのままではreg_writeの文字列配列に書けない)
        For i = 0 To 19
            setumei(i) = ""
        Next i
        'レジストリキーを開く(キーが存在しないときは初期値のまま)
        key = Registry.CurrentUser.OpenSubKey(
                    "Software\" & "garlenor-program\" & reg_name)
        ' If the key is missing, every band stays at its defaults, so band 0 shows as "  0 Hz".
        If key IsNot Nothing Then
            'レジストリからの読み込み(Form2.reg_writeが書いた20個の文字列配列)
            Dim r1() As String = key.GetValue("setumei")
            Dim r2() As String = key.GetValue("base_f")
            Dim r3() As String = key.GetValue("low_f")
            Dim r4() As String = key.GetValue("hi_f")
            Dim r5() As String = key.GetValue("offset_f")
            Dim r6() As String = key.GetValue("teibai")
            Dim r7() As String = key.GetValue("gyaku")
            ' Each stored array must have at least 20 entries. The strings become Double and
            ' Boolean through implicit conversion, which throws if the stored text does not
            ' convert.
            For i = 0 To 19
                setumei(i) = r1(i)
                base_f(i) = r2(i)
                low_f(i) = r3(i)
                hi_f(i) = r4(i)
                offset_f(i) = r5(i)
                teibai(i) = r6(i)
                gyaku(i) = r7(i)
            Next i
            'レジストリキーを閉じる
            key.Close()
        End If
        band_disp()
    End Sub
    '選択中のバンドの設定名と表示周波数を表示する
    '表示周波数 ＝ 出力周波数 × 逓倍 ＋ オフセット
    Public Sub band_disp()
        ' For example, base 7,100,000 × teibai 2 + offset 455,000 gives 14,655,000.
        Dim f As Double = base_f(band_no) * teibai(band_no) + offset_f(band_no)
        ' "#,0.###" groups the thousands and shows at most three decimals, so 14655000 prints as
        ' 14,655,000.
        Label1.Text = setumei(band_no) & "  " & Format(f, "#,0.###") & " Hz"
    End Sub
    '***********************************************
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        '開くたびに新しいForm2を作り、キャンセルした編集を次に持ち越さない
        Using f As New Form2
            ' Only OK refreshes the label. The dialog may have changed band_no or the arrays, and
            ' Cancel leaves the display as it was.
            If f.ShowDialog(Me) = DialogResult.OK Then
                band_disp()
            End If
        End Using
    End Sub
End Class
