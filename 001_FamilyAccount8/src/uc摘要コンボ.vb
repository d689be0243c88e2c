''' <summary>
''' A ComboBox that lists a user's past description entries from T_摘要 for one input form, ordered by
''' use count and then by newest registration date. InputType should be set before DataBind, because
''' the query reads the stored value. DataBind reuses one DataTable, emptying and refilling it on
''' every call.
''' </summary>
Public Class uc摘要コンボ
    Inherits ComboBox
    Enum EnumInputType As Byte
        現金 = 1
        電子マネー = 2
        カードポイント = 3
        普通預金 = 4
        クレジットカード = 5
        振替帳 = 6
        売掛金未収金 = 7
        買掛金未払金 = 8

    End Enum
    ''' <summary>
    ''' Defaults to 1, the 現金 form.
    ''' </summary>
    Private _inputType As Byte = 1


    Private dt As New DataTable, i As Int32
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' A positive inputKamoku limits the list to that counter-account and returns at most 10 rows.
    ''' Zero, negative or the default -1 returns up to 30 rows for the form.
    ''' </summary>
    Public Sub DataBind(Optional inputKamoku As Integer = -1)
        Dim cm As New OleDb.OleDbCommand, da As OleDb.OleDbDataAdapter
        If inputKamoku > 0 Then
            cm = New OleDb.OleDbCommand("SELECT TOP 10 摘要ID,摘要,カウント FROM T_摘要 " & _
                                        "WHERE ユーザID=? AND 入力フォーム=?" & _
                                        " AND 相手科目ID=? ORDER BY カウント DESC,登録日付 DESC", cn)
            ' OleDb binds parameters by position, so they must be added in the same order as the ?
            ' placeholders.
            cm.Parameters.AddWithValue("@ユーザID", frmMDIParent.giUserID)
            cm.Parameters.AddWithValue("@入力フォーム", CInt(_inputType))
            cm.Parameters.AddWithValue("@相手科目ID", inputKamoku)

        Else
            cm = New OleDb.OleDbCommand("SELECT TOP 30 摘要ID,摘要,カウント FROM T_摘要 " & _
                            "WHERE ユーザID=? AND 入力フォーム=?" & _
                            " ORDER BY カウント DESC,登録日付 DESC", cn)
            cm.Parameters.AddWithValue("@ユーザID", frmMDIParent.giUserID)
            cm.Parameters.AddWithValue("@入力フォーム", CInt(_inputType))

        End If

        da = New OleDb.OleDbDataAdapter(cm)

        ' Without this, each call would add rows to the previous results.
        dt.Clear()
        da.Fill(dt)
        Me.BeginUpdate()
        With Me
            .DataSource = dt 'データをセット
            .DisplayMember = "摘要" '表示する値
            .ValueMember = "摘要ID" '実際の値
            ' Leaves the box empty instead of preselecting the top entry.
            .SelectedIndex = -1
        End With
        Me.EndUpdate()

    End Sub

    Property InputType() As EnumInputType
        Get
            Return _inputType
        End Get
        Set(ByVal value As EnumInputType)
            _inputType = value
        End Set
    End Property

End Class
