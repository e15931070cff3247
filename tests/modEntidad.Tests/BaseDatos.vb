''' <summary>Points the session at the database of db/up, from the program's own settings, as Form1's Connect does.</summary>
Public Module BaseDatos
    Public Sub Conectar()
        With Global.modEntidad.My.MySettings.Default
            ClsVariablesSesion.DbDomain = .host
            ClsVariablesSesion.Db = .db
            ClsVariablesSesion.DbUser = .user
            ClsVariablesSesion.DbPass = .pass
        End With
    End Sub
End Module
