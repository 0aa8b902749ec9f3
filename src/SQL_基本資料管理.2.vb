Partial Module SQL_基本資料管理
    ''' <summary>Saves the version number of 系統執行檔版本管理NEW: changes the old version number on the screen to the new one.</summary>
    Friend Sub SQL_修改版本號管理1()
        ConnOpen()
        SQL1 = "UPDATE 版本號管理 SET 系統認證版本號 = @P1 WHERE (系統認證版本號 = @P2)"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@P1", 系統執行檔版本管理NEW.版本號_tb.Text)
        cmd.Parameters.AddWithValue("@P2", Right(系統執行檔版本管理NEW.資料庫版本號_lb.Text, 10))
        CmdSet_For_dr()
        cmd.Parameters.Clear()
    End Sub
End Module
