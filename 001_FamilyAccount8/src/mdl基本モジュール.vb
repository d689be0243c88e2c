Option Compare Text
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Module mdl基本モジュール
    ''' <summary>
    ''' Module-wide loop counter shared by the CSV export loops in WriteToCSV; ArrayTextboxSum
    ''' declares its own local i, so it never touches this one.
    ''' </summary>
    Private i As Integer
    ''' <summary>
    ''' Year used by Get月初日 and Get月末日 to build dates; it takes the INT_KIJYUN_NEN setting when the
    ''' module is first used, and later changes to the setting are not picked up unless this field
    ''' is reassigned.
    ''' </summary>
    Public 設定年 As Integer = My.Settings.INT_KIJYUN_NEN
    ''' <summary>
    ''' Zero means the month has not been read yet; Get設定月 loads it from M_設定値 on first call and
    ''' caches it here.
    ''' </summary>
    Public 設定月 As Integer = 0
    ''' <summary>
    ''' Per-account rows for the budget-versus-actual summary; each element is an sctYojitsuGrid.
    ''' </summary>
    Public gYojitsuGrid() As sctYojitsuGrid ' 予実集計用
    ''' <summary>
    ''' Identifies which of three reports an output routine is producing; the values are stored as
    ''' Byte.
    ''' </summary>
    Public Enum WriteType As Byte
        家庭決算書 = 0
        科目日別明細 = 1
        予算実績比較 = 2
    End Enum
    ''' <summary>
    ''' Edition names compared with My.Settings.STR_VERSION to pick the database file for backup and
    ''' restore, and to switch the sole-proprietor exclusions and file names in the CSV export.
    ''' </summary>
    Public Const CNS_STANDARD As String = "STANDARD"
    Public Const CNS_FAMILY As String = "FAMILY"
    Public Const CNS_PRIVATE As String = "PRIVATE"
    Public Const CNS_KOZINZIGYONUSHI As String = "KOZINZIGYOUNUSHI"

    ''' <summary>
    ''' Single connection shared by every method in this module; each method opens it only when it
    ''' is closed, and most close it again before returning, so a caller cannot rely on it staying
    ''' open across these calls.
    ''' </summary>
    Public cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\account4.mdb;Persist Security Info=True;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")


    ''' <summary>
    ''' Returns the last instant of the given month in 設定年: with 設定年 2024 and 月 2, A is 1 Feb,
    ''' AddMonths(1) gives 1 Mar, and subtracting one millisecond gives 29 Feb 23:59:59.999; a 月
    ''' outside 1 to 12 makes the Date constructor throw.
    ''' </summary>
    Public Function Get月末日(月 As Int16) As DateTime
        Dim A As New Date(設定年, 月, 1)
        Dim B As Date = A
        ' Going to the next month's first day and stepping back avoids working out month lengths
        ' and leap years by hand.
        Get月末日 = B.AddMonths(1).AddMilliseconds(-1)
    End Function

    ''' <summary>
    ''' Returns midnight on the first day of the given month in 設定年, the lower bound that pairs with
    ''' Get月末日.
    ''' </summary>
    Public Function Get月初日(月 As Int16) As DateTime
        Dim A As New Date(設定年, 月, 1)
        Get月初日 = A
    End Function

    ''' <summary>
    ''' Reads the user's MONTH setting from M_設定値 once and then serves the cached value; because
    ''' zero marks "not loaded", a stored value of 0 makes every call query the database again.
    ''' </summary>
    Public Function Get設定月() As Integer
        If 設定月 = 0 Then
            If cn.State = ConnectionState.Closed Then cn.Open()
            ' The result of ExecuteScalar is converted implicitly to Integer when assigned, and
            ' the connection is closed afterwards whether or not it was open on entry.
            Dim Cm As New OleDb.OleDbCommand("SELECT データ FROM M_設定値 " _
                           & "WHERE コード='MONTH' " _
                           & "AND ユーザID=" & frmMDIParent.giUserID, cn)

            設定月 = Cm.ExecuteScalar
            cn.Close() : Cm = Nothing
        End If
        Return 設定月
    End Function

    ''' <summary>
    ''' Returns the raw データ value for a setting code of the current user: Nothing when no row
    ''' matches, DBNull when the column is empty, and otherwise the stored value untyped.
    ''' </summary>
    Public Function Get設定値(code As String)
        If cn.State = ConnectionState.Closed Then cn.Open()
        Dim cm As New OleDb.OleDbCommand("SELECT データ FROM M_設定値 WHERE コード=@コード AND ユーザID=" & frmMDIParent.giUserID, cn)
        ' A Nothing code is sent as an empty string rather than a null parameter.
        cm.Parameters.Add("@コード", OleDb.OleDbType.VarWChar).Value = If(code, "")
        Dim strData As Object = cm.ExecuteScalar
        cn.Close() : cm = Nothing
        Return strData
    End Function

    ''' <summary>
    ''' Overwrites the データ of an existing setting row for the current user; if no row with that code
    ''' exists, the UPDATE affects nothing and no row is added.
    ''' </summary>
    Public Sub Set設定値(code As String, data As String)
        If cn.State = ConnectionState.Closed Then cn.Open()
        Dim cm As New OleDb.OleDbCommand("UPDATE M_設定値 SET データ=@データ WHERE コード=@コード" _
                                         & " AND ユーザID=" & frmMDIParent.giUserID, cn)
        cm.Parameters.Add("@データ", OleDb.OleDbType.VarWChar).Value = If(data, "")
        cm.Parameters.Add("@コード", OleDb.OleDbType.VarWChar).Value = If(code, "")
        cm.ExecuteNonQuery()
        cn.Close() : cm = Nothing
    End Sub

    ''' <summary>
    ''' Looks up the display name of an account ID; IsLong selects rows whose LEV is not 1, and
    ''' False selects only LEV 1 rows, and an empty string is returned when no row matches.
    ''' </summary>
    Public Function Get科目名(kamoku As String, Optional IsLong As Boolean = True) As String
        Dim Cm As New OleDb.OleDbCommand
        ' 科目IDは必ず１つの名称が存在する=STRINGで構わない
        If IsLong Then
            Cm = New OleDb.OleDbCommand("SELECT 補助名称 FROM Q_科目 WHERE 科目ID='" & kamoku & "' AND LEV <> 1", cn)
        Else
            Cm = New OleDb.OleDbCommand("SELECT 補助名称 FROM Q_科目 WHERE 科目ID='" & kamoku & "' AND LEV = 1", cn)
        End If
        Cm.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)
        Cm.Parameters("@ユーザID").Value = frmMDIParent.giUserID

        ' The data adapter opens and closes the shared connection itself when it is closed, so
        ' this method works without opening cn.
        Dim da As New OleDb.OleDbDataAdapter(Cm)
        Dim dt As New DataTable
        da.Fill(dt)

        If dt.Rows.Count > 0 Then
            Return dt.Rows.Item(0).Item("補助名称")
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Replaces only DBNull with ReturnValue (an empty string by default); a Nothing argument is
    ''' not DBNull and is returned unchanged.
    ''' </summary>
    Public Function IsNull(obj As Object, Optional ReturnValue As Object = "") As Object
        If Microsoft.VisualBasic.IsDBNull(obj) Then
            Return ReturnValue
        Else
            Return obj
        End If
    End Function

    ''' <summary>
    ''' One row of the budget-versus-actual grid; every field is Object so database values,
    ''' including DBNull, can be stored as read.
    ''' </summary>
    Public Structure sctYojitsuGrid
        Dim 科目ID As Object
        Dim 入力可否 As Object
        Dim 名称 As Object
        Dim 合計 As Object
        Dim 累計 As Object
        Dim 予算 As Object
        Dim 累計予算 As Object
        Dim 累計実績 As Object
    End Structure

    ''' <summary>
    ''' Adds all elements as Decimal; each element is converted implicitly as the loop reads it, an
    ''' empty array gives 0, and a non-numeric element throws.
    ''' </summary>
    Public Function ArraySum(arrValue As System.Array)
        Dim results As Decimal   ' 前の値
        Dim curValue As Decimal  ' 現在の値

        ' 計算
        For Each curValue In arrValue
            results = results + curValue
        Next

        Return results
    End Function
    ''' <summary>
    ''' Sums the Text of each control in the array through late binding; entries that are not
    ''' numeric count as 0, so texts "100", "abc" and "" give 100.
    ''' </summary>
    Public Function ArrayTextboxSum(arrText As System.Array)
        Dim i As Integer
        Dim results(arrText.Length - 1) As Decimal

        For i = 0 To arrText.Length - 1
            ' 計算
            If IsNumeric(arrText(i).text) Then
                results(i) = arrText(i).Text
            End If
        Next
        Return ArraySum(results)
    End Function

    ''' <summary>A CSV field: text that holds a comma, a quote or a line break is quoted, its quotes doubled.</summary>
    Private Function CsvField(ByVal value As Object) As String
        Dim s As String = Convert.ToString(value)
        ' Text without a comma, quote, CR or LF is returned as is; ab"c becomes "ab""c", and
        ' Nothing or DBNull becomes an empty field.
        If s.IndexOfAny({","c, """"c, ControlChars.Cr, ControlChars.Lf}) < 0 Then Return s
        Return """" & s.Replace("""", """""") & """"
    End Function

    ''' <summary>
    ''' Builds the whole CSV text in memory for whichever MDI child is active (family statement,
    ''' daily account detail or next-year balance), then asks for a path and writes it; if no
    ''' matching form is active, the file gets an empty body and a name made of the timestamp only.
    ''' </summary>
    Public Sub WriteToCSV()
        '-------------------------------------------------------------------------------------
        ' 機能      : 表示中の帳票をCSVファイルに書き出す
        '--------------------------------------------------------------------------------------
        ' 引数      : ARG1 - なし
        ' 返り値    : なし
        '--------------------------------------------------------------------------------------

        'マウスポインタ変更
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        'dtAll:保存内容
        Dim bind As BindingSource = New BindingSource()
        Dim dtAll As String = ""
        Dim ldtTemp As DataTable
        Dim defaultFileName As String = ""
        ' The active child is compared with the default instances in My.Forms, so a separately
        ' created instance of these forms is not matched.
        If frmMDIParent.ActiveMdiChild Is My.Forms.m_frm家庭決算書 Then
            bind = frm家庭決算書.BindingSource1
            ' Clearing the filter lets every row of the bound data be exported, not just the rows
            ' currently shown.
            bind.Filter = ""

            bind.MoveFirst()
            dtAll = "科目,合計,累計" & vbCrLf
            ' Moves through the BindingSource's current position, so each skip below must call
            ' MoveNext itself or the same row would be read again.
            For i = 0 To bind.Count - 1
                ' In the sole-proprietor edition, rows whose ID begins with 1052, 1500 or 2210 are
                ' dropped unless the ID ends in "00", so only the main account of those groups is
                ' written.
                If My.Settings.STR_VERSION = mdl基本モジュール.CNS_KOZINZIGYONUSHI Then
                    ' 個人事業主の場合は資産項目を除外する
                    If Left(bind.Current.Item("科目ID"), 4) = "1052" Or Left(bind.Current.Item("科目ID"), 4) = "1500" Or Left(bind.Current.Item("科目ID"), 4) = "2210" Then
                        If Right(bind.Current.Item("科目ID"), 2) <> "00" Then
                            bind.MoveNext()
                            Continue For    ' 主科目以外は飛ばす
                        End If
                    End If
                End If
                ' Only the name is passed through CsvField; 合計 and 累計 are written with their
                ' default string form.
                dtAll = dtAll & CsvField(bind.Current.Item("名称")) & "," & bind.Current.Item("合計") & "," & bind.Current.Item("累計") & vbCrLf
                bind.MoveNext()
            Next
            bind.MoveFirst()
            If My.Settings.STR_VERSION = mdl基本モジュール.CNS_KOZINZIGYONUSHI Then
                defaultFileName = "事業用家庭決算書_" & frm家庭決算書.Month & "月_"
            Else
                defaultFileName = "家庭決算書_" & frm家庭決算書.Month & "月_"
            End If
        ElseIf frmMDIParent.ActiveMdiChild Is My.Forms.m_frm科目日別明細 Then
            ' 補助科目対応：Q_科目日別明細_主科目を使用するように修正
            Dim cm1 As OleDb.OleDbCommand
            ' An ID ending in "00" is a main account, so the main-account query is used with the
            ' first four characters of the ID; any other ID is passed whole to the detail query.
            If Right(frm科目日別明細.Kamoku, 2) = "00" Then
                cm1 = New OleDb.OleDbCommand("SELECT * FROM Q_科目日別明細_主科目 WHERE MONTH(日付)=@月", cn)
                ' OleDb binds parameters by position, not by name, so the order of these Add calls
                ' is what matches the values to the query's parameters.
                cm1.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)
                cm1.Parameters.Add("@科目ID", OleDb.OleDbType.Integer)
                cm1.Parameters.Add("@月", OleDb.OleDbType.Integer)
                cm1.Parameters("@ユーザID").Value = frmMDIParent.giUserID
                cm1.Parameters("@科目ID").Value = Left(frm科目日別明細.Kamoku, 4)
                cm1.Parameters("@月").Value = frm科目日別明細.Month
            Else
                cm1 = New OleDb.OleDbCommand("SELECT * FROM Q_科目日別明細 WHERE MONTH(日付)=@月", cn)
                cm1.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)
                cm1.Parameters.Add("@科目ID", OleDb.OleDbType.Integer)
                cm1.Parameters.Add("@月", OleDb.OleDbType.Integer)
                cm1.Parameters("@ユーザID").Value = frmMDIParent.giUserID
                cm1.Parameters("@科目ID").Value = frm科目日別明細.Kamoku
                cm1.Parameters("@月").Value = frm科目日別明細.Month
            End If
            Dim da1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(cm1)
            ldtTemp = New DataTable
            da1.Fill(ldtTemp)
            If 科目正負(frm科目日別明細.Kamoku) > 0 Then
                dtAll = "日付,内容,相手科目,左方,右方,残高" & vbCrLf
            Else
                dtAll = "日付,内容,相手科目,左方,右方,残高" & vbCrLf
            End If
            i = 0
            Do While i <= ldtTemp.Rows.Count - 1
                ' 増 is written under the 左方 header and 減 under the 右方 header, with 日付 and 残高 in
                ' their default string form.
                dtAll = dtAll & ldtTemp.Rows(i).Item("日付") & "," & CsvField(ldtTemp.Rows(i).Item("内容")) & _
                        "," & CsvField(ldtTemp.Rows(i).Item("相手科目")) & "," & ldtTemp.Rows(i).Item("増") & _
                        "," & ldtTemp.Rows(i).Item("減") & "," & ldtTemp.Rows(i).Item("残高") & vbCrLf
                i += 1
            Loop
            defaultFileName = "科目日別明細_"

        ElseIf frmMDIParent.ActiveMdiChild Is My.Forms.m_frm年の終わりに Then
            ' Reads the next-year balance query, passing 13 as the month for the current user.
            Dim cm3 As OleDb.OleDbCommand = New OleDb.OleDbCommand("SELECT * FROM Q_BS_次年度", cn)
            cm3.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)
            cm3.Parameters.Add("@月", OleDb.OleDbType.Integer)
            cm3.Parameters("@ユーザID").Value = frmMDIParent.giUserID
            cm3.Parameters("@月").Value = 13
            Dim da3 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(cm3)
            Dim ldt_ As New DataTable
            da3.Fill(ldt_)
            dtAll = "科目,累計" & vbCrLf
            i = 0
            Do While i <= ldt_.Rows.Count - 1
                ' Same sole-proprietor exclusion as the statement branch; because this loop counts
                ' by hand, i must be incremented before Continue Do or the loop would never end.
                If My.Settings.STR_VERSION = mdl基本モジュール.CNS_KOZINZIGYONUSHI Then
                    ' 個人事業主の場合は資産項目を除外する
                    If Left(ldt_.Rows(i).Item("科目ID"), 4) = "1052" Or Left(ldt_.Rows(i).Item("科目ID"), 4) = "1500" Or Left(ldt_.Rows(i).Item("科目ID"), 4) = "2210" Then
                        If Right(ldt_.Rows(i).Item("科目ID"), 2) <> "00" Then
                            i += 1
                            Continue Do    ' 主科目以外は飛ばす
                        End If
                    End If
                End If
                dtAll = dtAll & CsvField(ldt_.Rows(i).Item("名称")) & "," & _
                      ldt_.Rows(i).Item("累計") & vbCrLf
                i += 1
            Loop
            If My.Settings.STR_VERSION = mdl基本モジュール.CNS_KOZINZIGYONUSHI Then
                defaultFileName = "来年度の個人事業貸借対照表"
            Else
                defaultFileName = "来年度の財産対照表_"
            End If
        End If
        'マウスポインタ変更
        System.Windows.Forms.Cursor.Current = Cursors.Default
        'ファイル名入力画面表示
        Dim sfdl As New SaveFileDialog()
        ' The suggested file name is the report prefix followed by the current time as
        ' yyyy_MMdd_HHmm and .csv.
        sfdl.Title = "CSVファイルの保存先の選択"
        sfdl.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        sfdl.FileName = defaultFileName + Format(Now, "yyyy_MMdd_HHmm") + ".csv"
        sfdl.Filter = "csvファイル|*.csv|すべてのファイル|*.*"

        ' Nothing is written if the dialog is cancelled; the text built above is simply discarded.
        If sfdl.ShowDialog() = DialogResult.OK Then
            '存在するなら削除しておく
            If File.Exists(sfdl.FileName) Then
                ' An existing file is deleted first so OpenWrite starts from an empty file;
                ' without this, a shorter export would leave the old file's tail behind.
                Dim f As New FileInfo(sfdl.FileName)
                f.Delete()
            End If

            '書き込み用のFileStreamを作成する
            Dim fs As System.IO.FileStream = System.IO.File.OpenWrite(sfdl.FileName)
            '既定のエンコーディングで書き込む
            Dim sw As IO.StreamWriter = New IO.StreamWriter(fs, System.Text.Encoding.Default)
            '末尾に追加書き込みする
            sw.BaseStream.Seek(0, IO.SeekOrigin.End)

            '保存内容を書き込む
            sw.WriteLine(dtAll)

            '閉じる
            sw.Flush()
            ' Encoding.Default writes in the system's ANSI code page, and WriteLine adds one more
            ' line break after the final row, so the file ends with an empty line.
            sw.Close()
            fs.Close()
            MessageBox.Show("CSVへの書き出しを完了しました。")
        End If
        sfdl.Dispose()
    End Sub
    '--------------------------------------------------------------------------------------
    ' 機能      : データバックアップ処理
    '--------------------------------------------------------------------------------------
    ' 引数      : ARG1 - なし
    ' 返り値    : なし
    '--------------------------------------------------------------------------------------
    Public Sub バックアップ()
        ' Asks for confirmation, then copies the whole database file for the current edition to
        ' the chosen path, overwriting it if it exists.
        If MessageBox.Show("家庭決算書" & My.Settings.STR_KIJYUN_NEN & "のデータバックアップを保存します。" _
           , "バックアップ", MessageBoxButtons.OKCancel, MessageBoxIcon.None, MessageBoxDefaultButton.Button1) = DialogResult.Cancel Then
            Exit Sub
        End If

        'ファイル名入力画面表示
        Dim sfdl As New SaveFileDialog()
        sfdl.Title = "バックアップ ファイルの保存先の選択"
        sfdl.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        sfdl.FileName = "家庭決算書バックアップファイル_" + Format(Now, "yyyy_MMdd_HHmm")
        sfdl.Filter = "バックアップ ファイル|*.bak|すべてのファイル|*.*"
        sfdl.FilterIndex = 1
        sfdl.RestoreDirectory = True
        sfdl.ShowHelp = False
        sfdl.CreatePrompt = True

        If sfdl.ShowDialog() = DialogResult.OK Then
            ' The edition decides which database file under the startup folder is copied; an
            ' edition matching none of these constants copies nothing.
            If My.Settings.STR_VERSION = mdl基本モジュール.CNS_STANDARD Or My.Settings.STR_VERSION = mdl基本モジュール.CNS_FAMILY Then
                System.IO.File.Copy(Application.StartupPath & "\account4.mdb", sfdl.FileName, True)
            ElseIf My.Settings.STR_VERSION = mdl基本モジュール.CNS_PRIVATE Then
                System.IO.File.Copy(Application.StartupPath & "\account4_PRIVATE.mdb", sfdl.FileName, True)
            ElseIf My.Settings.STR_VERSION = mdl基本モジュール.CNS_KOZINZIGYONUSHI Then
                System.IO.File.Copy(Application.StartupPath & "\account4_Sole.mdb", sfdl.FileName, True)
            End If
            MessageBox.Show("バックアップに成功しました")
        Else
            MessageBox.Show("バックアップをキャンセルしました", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        sfdl.Dispose()
    End Sub

    '--------------------------------------------------------------------------------------
    ' 機能      : データの復元処理
    '--------------------------------------------------------------------------------------
    ' 引数      : ARG1 - なし
    ' 返り値    : なし
    '--------------------------------------------------------------------------------------
    Public Sub リストア()
        ' Restoring overwrites the edition's database file in the startup folder with the selected
        ' backup, so all current data is replaced by the file's contents.
        If MessageBox.Show("バックアップ・ファイルからデータを復元します。" & vbCrLf & _
                           "この作業を行うと、現在のデータは書き換えられてしまいます。" & vbCrLf & _
                           "元に戻す事が出来ませんのでご注意下さい。", _
            "バックアップからの復元", MessageBoxButtons.OKCancel, MessageBoxIcon.Information, _
            MessageBoxDefaultButton.Button1) = DialogResult.Cancel Then
            Exit Sub
        End If

        'ファイル名入力画面表示
        Dim ofdl As New OpenFileDialog()
        ofdl.Title = "データの復元"
        ofdl.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        ofdl.FileName = "家庭決算書バックアップファイル"
        ofdl.Filter = "バックアップ ファイル|*.bak|すべてのファイル|*.*"
        ofdl.FilterIndex = 1
        ofdl.RestoreDirectory = False
        ofdl.Multiselect = False
        If ofdl.ShowDialog() = DialogResult.OK Then
            If My.Settings.STR_VERSION = mdl基本モジュール.CNS_STANDARD Or My.Settings.STR_VERSION = mdl基本モジュール.CNS_FAMILY Then
                System.IO.File.Copy(ofdl.FileName, Application.StartupPath & "\account4.mdb", True)
            ElseIf My.Settings.STR_VERSION = mdl基本モジュール.CNS_PRIVATE Then
                System.IO.File.Copy(ofdl.FileName, Application.StartupPath & "\account4_PRIVATE.mdb", True)
            ElseIf My.Settings.STR_VERSION = mdl基本モジュール.CNS_KOZINZIGYONUSHI Then
                System.IO.File.Copy(ofdl.FileName, Application.StartupPath & "\account4_Sole.mdb", True)
            End If
            MessageBox.Show("復元に成功しました")
        Else
            MessageBox.Show("復元をキャンセルしました", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ofdl.Dispose()
    End Sub
    Public Function シリアル認証(serial As String) As Boolean
        ' Accepts the serial only when it equals the licence key stored for the configured media
        ' type, "dl" or "cd"; any other media type always returns False.
        Dim mediaType As String = My.Settings.mediaType
        Console.WriteLine(mediaType)
        '引数のシリアルが認証すべきシリアルと一致していればTrueを返す
        If mediaType = "dl" And serial = My.Settings.DL_LICENSE_KEY Then
            Return True
        ElseIf mediaType = "cd" And serial = My.Settings.CD_LICENSE_KEY Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Encrypts the UTF-8 bytes of str with DES and returns Base64; DecryptString undoes it only
    ''' when given the same key string.
    ''' </summary>
    Public Function EncryptString(str As String, key As String) As String
        Dim bytesIn As Byte() = Encoding.UTF8.GetBytes(str)

        '4.3. DESCryptoServiceProviderオブジェクト作成
        Dim des As New System.Security.Cryptography.DESCryptoServiceProvider()

        '4.4. 共有鍵をバイト配列に変換
        Dim bytesKey As Byte() = Encoding.UTF8.GetBytes(key)

        '4.5. 共有鍵とIVを設定　共有鍵とIVは8バイトに合わせる
        des.Key = ResizeBytesArray(bytesKey, des.Key.Length)
        ' The key and the IV are both built from the same key bytes, each fitted to its own
        ' required length by ResizeBytesArray.
        des.IV = ResizeBytesArray(bytesKey, des.IV.Length)

        '6.　暗号化する
        Dim ms As New System.IO.MemoryStream()
        Dim desdencrypt As System.Security.Cryptography.ICryptoTransform = des.CreateEncryptor()
        Dim cryptStream As New System.Security.Cryptography.CryptoStream(ms, desdencrypt, System.Security.Cryptography.CryptoStreamMode.Write)
        cryptStream.Write(bytesIn, 0, bytesIn.Length)
        ' FlushFinalBlock writes the padded last block, so it must run before ms.ToArray or the
        ' output would be short.
        cryptStream.FlushFinalBlock()
        Dim bytesOut As Byte() = ms.ToArray()
        cryptStream.Close()
        ms.Close()

        '7. 暗号化されたものをBase64文字列に変換してから返す
        Return Convert.ToBase64String(bytesOut)
    End Function

    Public Function DecryptString(str As String, key As String) As String
        ' Reverses EncryptString: decodes Base64, then decrypts with the key and IV derived the
        ' same way; a wrong key or altered text makes the decryption throw.
        Dim bytesIn As Byte() = Convert.FromBase64String(str)


        'DESCryptoServiceProviderオブジェクト作成
        Dim des As New System.Security.Cryptography.DESCryptoServiceProvider()


        '共有鍵をバイト配列に変換
        Dim bytesKey As Byte() = Encoding.UTF8.GetBytes(key)


        des.Key = ResizeBytesArray(bytesKey, des.Key.Length)
        des.IV = ResizeBytesArray(bytesKey, des.IV.Length)


        '復号化する
        Dim ms As New System.IO.MemoryStream(bytesIn)
        Dim desdecrypt As System.Security.Cryptography.ICryptoTransform = des.CreateDecryptor()
        Dim cryptStream As New _
            System.Security.Cryptography.CryptoStream(ms, desdecrypt, _
                System.Security.Cryptography.CryptoStreamMode.Read)


        '復号化されたものを文字列(string)として取得する
        Dim sr As New System.IO.StreamReader(cryptStream, _
            System.Text.Encoding.UTF8)
        ' The decrypted bytes are read back as UTF-8, matching the encoding EncryptString used.
        Dim bytesOut As String = sr.ReadToEnd()
        sr.Close()


        cryptStream.Close()
        ms.Close()

        Return bytesOut
    End Function

    ''' <summary>
    ''' Fits a byte array to newSize: a shorter input is copied and zero-padded, and a longer one is
    ''' folded in by XOR, so a 10-byte input sized to 8 puts bytes 8 and 9 into positions 0 and 1.
    ''' </summary>
    Private Function ResizeBytesArray(bytes As Byte(), newSize As Integer) _
            As Byte()
        Dim newBytes As Byte() = New Byte(newSize - 1) {}

        If bytes.Length <= newSize Then
            For i As Integer = 0 To bytes.Length - 1
                newBytes(i) = bytes(i)
            Next
        Else
            ' j wraps back to 0 at the end of newBytes, so every input byte affects the result.
            Dim j As Integer = 0
            For i As Integer = 0 To bytes.Length - 1
                newBytes(j) = CType((CInt(newBytes(j)) Xor CInt(bytes(i))), Byte)
                j += 1
                If j >= newBytes.Length Then
                    j = 0
                End If
            Next
        End If

        Return newBytes
    End Function

    '--------------------------------------------------------------------------------------
    ' 機能      : 現在表示しているフォームの左上部分に
    '             新しく表示するフォームを表示するための位置を取得
    '--------------------------------------------------------------------------------------
    ' 引数      : ARG1 - なし
    ' 返り値    : 座標
    '--------------------------------------------------------------------------------------
    Public Function GetPosition() As System.Drawing.Point
        Console.WriteLine("My.Application.OpenForms.Count=" & vbTab & My.Application.OpenForms.Count)
        ' With more than one open form, the new form is placed 7 pixels right and down from the
        ' last form in OpenForms; otherwise it goes to (3,3).
        If My.Application.OpenForms.Count > 1 Then
            '2つ以上（下に見えている今のフォームとこれからアクティブにするフォームは含まない？）表示されていたら、
            '一番上のフォームから位置を決める。
            Dim value As System.Drawing.Point = My.Application.OpenForms((My.Application.OpenForms.Count - 1)).Location
            Dim ps As System.Drawing.Size = New System.Drawing.Size(7, 7)
            Return System.Drawing.Point.Add(value, ps)
        Else
            Return New System.Drawing.Point(3, 3)
        End If
    End Function
    ''' <summary>
    ''' マニュアルPDFを開く
    ''' </summary>
    ''' <param name="strFilePath">マニュアルPDFのフォルダ</param>
    ''' <param name="strFileName">取得するマニュアルPDFのファイル名</param>
    Public Sub gsubOpenPDFFile(strFilePath As String, strFileName As String)
        'ファイルの存在チェック
        If System.IO.File.Exists(Application.StartupPath + strFilePath + strFileName) Then
            ' The path is joined by plain concatenation, so strFilePath has to include the
            ' separators on both sides; the "open" verb hands the file to the shell's default
            ' program.
            Dim p As New System.Diagnostics.ProcessStartInfo()
            p.FileName = Application.StartupPath + strFilePath + strFileName
            p.Verb = "open"
            System.Diagnostics.Process.Start(p)
        Else
            MessageBox.Show(strFileName + "が見つかりません。")
        End If
    End Sub

    ''' <summary>
    ''' ユーザ登録時に補助科目初期データをセットする
    ''' </summary>
    ''' <param name="intUserID">ユーザID</param>
    Public Sub InsHojokamoku_NEW(intUserID As Integer)
        ' Copies the template rows stored under user ID 0 in M_補助科目 into new rows for intUserID.
        If cn.State = ConnectionState.Closed Then cn.Open()
        Dim cm As New OleDb.OleDbCommand
        Dim strSQl As String
        strSQl = "INSERT INTO M_補助科目 (ユーザID,補助科目ID,勘定科目ID,補助科目名,種類,残高,備考,集計可否,非表示,入力可否,ユーザー設定1,ユーザー設定2) "
        strSQl = strSQl & "SELECT " & intUserID & " AS ユーザID,補助科目ID,勘定科目ID,補助科目名,種類,残高,備考,集計可否,非表示,入力可否,ユーザー設定1,ユーザー設定2 "
        strSQl = strSQl + "FROM M_補助科目 WHERE ユーザID=0"
        cm = New OleDb.OleDbCommand(strSQl, cn)
        cm.ExecuteNonQuery()
        If cn.State = ConnectionState.Open Then cn.Close()
    End Sub
    ''' <summary>
    ''' ユーザ登録時に初期設定をセットする
    ''' </summary>
    ''' <param name="intUserID">ユーザID</param>
    Public Sub InsSetting_NEW(intUserID As Integer)
        'データベース接続を開く
        If cn.State = ConnectionState.Closed Then cn.Open()

        Dim cm As New OleDb.OleDbCommand
        Dim strSQl As String
        Dim strSQl2 As String

        ' Both inserts copy the template rows of user 0, first M_13月 and then M_設定値, through the
        ' same open connection, which is closed only after both run.
        strSQl = "INSERT INTO M_13月 (ユーザID,月,開始日,終了日,思い出) "
        strSQl = strSQl & "SELECT " & intUserID & " AS ユーザID,月,開始日,終了日,思い出 "
        strSQl = strSQl + "FROM M_13月 WHERE ユーザID=0"

        strSQl2 = "INSERT INTO M_設定値 (ユーザID,設定ID,コード,データ,名称,属性1,属性2,属性3) "
        strSQl2 = strSQl2 & "SELECT " & intUserID & " AS ユーザID,設定ID,コード,データ,名称,属性1,属性2,属性3 "
        strSQl2 = strSQl2 + "FROM M_設定値 WHERE ユーザID=0"

        cm = New OleDb.OleDbCommand(strSQl, cn)
        cm.ExecuteNonQuery()

        cm = New OleDb.OleDbCommand(strSQl2, cn)
        cm.ExecuteNonQuery()

        If cn.State = ConnectionState.Open Then cn.Close()

    End Sub

    ''' <summary>
    ''' Counts every row in M_ユーザ管理, regardless of user.
    ''' </summary>
    Public Function GetUserCount() As Integer
        'ユーザ数取得
        Dim cm As New OleDb.OleDbCommand

        cm = New OleDb.OleDbCommand("SELECT COUNT(*) FROM M_ユーザ管理 ", cn)

        Dim da As New OleDb.OleDbDataAdapter(cm)
        Dim dt As New DataTable
        da.Fill(dt)

        ' The COUNT query always returns one row, so row 0 exists.
        Return dt.Rows(0).Item(0)

    End Function

    ''' <summary>
    ''' Counts the M_補助科目 rows of one user; the string ID is converted to Integer when the parameter
    ''' is bound, so a non-numeric string throws.
    ''' </summary>
    Public Function GetHojoUserCount(strUserID As String) As Integer
        '補助科目数取得
        Dim cm As New OleDb.OleDbCommand

        cm = New OleDb.OleDbCommand("SELECT COUNT(*) FROM M_補助科目 WHERE ユーザID=@ユーザID", cn)
        cm.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer).Value = strUserID

        Dim da As New OleDb.OleDbDataAdapter(cm)
        Dim dt As New DataTable
        da.Fill(dt)

        Return dt.Rows(0).Item(0)

    End Function

End Module
