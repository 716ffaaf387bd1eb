' Stand-in for the WMS server (not the real one): login, audit, menu counts, rights and config.
Imports WmsStandIn.WebReference

Partial Public Class Service

    Public Function LoadBranch() As DataSet
        Return Query("SELECT Branch_Id, Branch_Name, Mobile_Version FROM ms_Branch ORDER BY Branch_Id")
    End Function

    Public Function SelectDB(ByVal Branch_Id As String) As String
        Return CStr(If(Scalar("SELECT ConnectionStr FROM ms_Branch WHERE Branch_Id = ?", Branch_Id), ""))
    End Function

    ' Password arrives as the upper-case MD5 hex of the typed password.
    Public Function CheckUser(ByVal UserName As String, ByVal Password As String) As DataSet
        Return Query("SELECT user_index, userName, userFullName, group_index, status_id, Department_Index FROM ms_User " &
                     "WHERE userName = ? AND Password_MD5 = ?", UserName, Password)
    End Function

    ' TypeLog 1 = login, 2 = logout.
    Public Sub Audit(ByVal objsession As Session, ByVal TypeLog As Integer, ByVal Description As String, ByVal Document_Index As String, ByVal Document_No As String)
        Exec("INSERT INTO tb_Audit (TypeLog, user_index, Host_Name, Description, Document_Index, Document_No) VALUES (?, ?, ?, ?, ?, ?)",
             TypeLog, objsession.Userindex, objsession.Host_Name, Description, Document_Index, Document_No)
    End Sub

    ' (0) putaway, (1) picking, (2) loading, (3) count, (4) goods check, (5) unused, (6) transfer orders.
    Public Function GetPendingJob_Sharp(ByVal objsession As Session) As String()
        Return {
            "SELECT COUNT(*) FROM tb_Order o WHERE EXISTS (SELECT 1 FROM tb_OrderItem i WHERE i.Order_Index = o.Order_Index AND i.Total_Qty > i.Putaway_Qty)",
            "SELECT COUNT(*) FROM tb_Withdraw WHERE Status = 1",
            "SELECT COUNT(*) FROM tb_Withdraw WHERE Status = 2",
            "SELECT COUNT(*) FROM tb_Adjust WHERE Status = 1",
            "SELECT COUNT(*) FROM tb_Withdraw WHERE Status = 2 AND HandOver_Status = 0",
            "SELECT 0",
            "SELECT COUNT(*) FROM tb_TransferOrder WHERE Status = 1"
        }.Select(Function(sql) Scalar(sql).ToString()).ToArray()
    End Function

    ' The menu buttons that the session's group may use; strWhere is a WHERE fragment (AND ...).
    Public Function GetControlBtnMobile(ByVal objsession As Session, ByVal strWhere As String) As DataSet
        Return Query("SELECT menuItem_Name, Enable FROM ms_MenuControl WHERE group_index = ? " & strWhere, objsession.GroupUser_Index)
    End Function

    Public Function GetConfigPickingTest(ByVal objsession As Session, ByVal pUse_Key As String) As Integer
        Return CInt(If(Scalar("SELECT Config_Value FROM ms_Config WHERE Config_Key = ?", pUse_Key), 0))
    End Function
End Class
