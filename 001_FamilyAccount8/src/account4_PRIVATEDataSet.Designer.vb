'------------------------------------------------------------------------------
' Typed DataSet account4_PRIVATEDataSet, written in the shape of the designer's generated code with only the
' members ライセンス認証 (ライセンス認証.vb) calls. The adapters run Jet SQL with positional ? parameters.
'------------------------------------------------------------------------------
Option Strict On
Option Explicit On

Partial Public Class account4_PRIVATEDataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class T_ライセンスDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("T_ライセンス")
            Me.Columns.Add("L_YEAR", GetType(String))
            Me.Columns.Add("LICENSE_KEY", GetType(String))
            Me.Columns.Add("F_LICENSE_KEY", GetType(String))
            Me.Columns.Add("P_LICENSE_KEY", GetType(String))
            Me.Columns.Add("S_LICENSE_KEY", GetType(String))
            Me.Columns.Add("REG_FLG", GetType(String))
        End Sub
    End Class

End Class

Namespace account4_PRIVATEDataSetTableAdapters

    Partial Public Class T_システム年月日TableAdapter
        Inherits Global.System.ComponentModel.Component

        Friend ReadOnly Property Connection() As New Global.System.Data.OleDb.OleDbConnection(Global.FamilyAccount8.My.MySettings.Default.account4_PRIVATEConnectionString)

        Public Overridable Function UpdateQueryINS(ByVal D_DATE As String) As Integer
            Dim command As New Global.System.Data.OleDb.OleDbCommand("UPDATE T_システム年月日 SET D_DATE = ? WHERE (SYS_KBN = 'INS')", Me.Connection)
            command.Parameters.Add("D_DATE", Global.System.Data.OleDb.OleDbType.VarWChar).Value = D_DATE
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If previousConnectionState <> Global.System.Data.ConnectionState.Open Then command.Connection.Open()
            Try
                Return command.ExecuteNonQuery
            Finally
                If previousConnectionState = Global.System.Data.ConnectionState.Closed Then command.Connection.Close()
            End Try
        End Function
    End Class

    Partial Public Class T_ライセンスTableAdapter
        Inherits Global.System.ComponentModel.Component

        Friend ReadOnly Property Connection() As New Global.System.Data.OleDb.OleDbConnection(Global.FamilyAccount8.My.MySettings.Default.account4_PRIVATEConnectionString)

        Public Overridable Function GetDataByYear(ByVal L_YEAR As String) As account4_PRIVATEDataSet.T_ライセンスDataTable
            Dim command As New Global.System.Data.OleDb.OleDbCommand("SELECT L_YEAR, LICENSE_KEY, F_LICENSE_KEY, P_LICENSE_KEY, S_LICENSE_KEY, REG_FLG FROM T_ライセンス WHERE (L_YEAR = ?)", Me.Connection)
            command.Parameters.Add("L_YEAR", Global.System.Data.OleDb.OleDbType.VarWChar).Value = L_YEAR
            Dim dataTable As New account4_PRIVATEDataSet.T_ライセンスDataTable
            Dim adapter As New Global.System.Data.OleDb.OleDbDataAdapter(command)
            adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overridable Function UpdateQueryRegFlg(ByVal REG_FLG As String, ByVal L_YEAR As String) As Integer
            Dim command As New Global.System.Data.OleDb.OleDbCommand("UPDATE T_ライセンス SET REG_FLG = ? WHERE (L_YEAR = ?)", Me.Connection)
            command.Parameters.Add("REG_FLG", Global.System.Data.OleDb.OleDbType.VarWChar).Value = REG_FLG
            command.Parameters.Add("L_YEAR", Global.System.Data.OleDb.OleDbType.VarWChar).Value = L_YEAR
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If previousConnectionState <> Global.System.Data.ConnectionState.Open Then command.Connection.Open()
            Try
                Return command.ExecuteNonQuery
            Finally
                If previousConnectionState = Global.System.Data.ConnectionState.Closed Then command.Connection.Close()
            End Try
        End Function
    End Class
End Namespace
