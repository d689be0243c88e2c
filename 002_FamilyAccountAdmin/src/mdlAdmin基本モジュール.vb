Imports System.Data.OleDb
Imports System.Security.Cryptography

''' <summary>
''' Holds the one OleDb connection that every update routine opens and closes.
''' </summary>
Module mdlAdmin基本モジュール

    '★★★グローバル変数★★★
    Public cn As System.Data.OleDb.OleDbConnection   'オブジェクト変数

End Module
