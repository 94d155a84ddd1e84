Imports MySqlConnector

''' <summary>
''' Counts players and shops in the game's database through AppGlobals.Connection. For the shop
''' counts, autotrade 0 counts the shops whose owner is at the keyboard and 1 the offline shops.
''' </summary>
Public Class CountHandler

    Public Function GetOnlineCount() As Integer
        Return Count("SELECT COUNT(*) FROM `char` WHERE `online` = 1")
    End Function

    ''' <summary>
    ''' Online characters that run no offline shop.
    ''' </summary>
    Public Function GetActualCount() As Integer
        Return Count("SELECT COUNT(*) FROM `char` c WHERE c.`online` = 1" & _
                     " AND NOT EXISTS (SELECT 1 FROM `vendings` v WHERE v.`char_id` = c.`char_id` AND v.`autotrade` = 1)" & _
                     " AND NOT EXISTS (SELECT 1 FROM `buyingstores` b WHERE b.`char_id` = c.`char_id` AND b.`autotrade` = 1)")
    End Function

    Public Function GetBuyCount(ByVal autotrade As Integer) As Integer
        Return Count("SELECT COUNT(*) FROM `buyingstores` WHERE `autotrade` = @autotrade", autotrade)
    End Function

    Public Function GetSaleCount(ByVal autotrade As Integer) As Integer
        Return Count("SELECT COUNT(*) FROM `vendings` WHERE `autotrade` = @autotrade", autotrade)
    End Function

    Private Function Count(ByVal sql As String, Optional ByVal autotrade As Integer = 0) As Integer
        Using cmd As New MySqlCommand(sql, AppGlobals.Connection)
            cmd.Parameters.AddWithValue("@autotrade", autotrade)
            Return CInt(cmd.ExecuteScalar())
        End Using
    End Function

End Class
