Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    Partial Public Class CLS_MultiCompanyConfigInfo

        ''' <summary>
        ''' El emisor cuya clave o RFC es Value, entre los del grupo GroupName (todos cuando no se
        ''' indica grupo); uno vacío (ProjectId 0) cuando no hay.
        ''' </summary>
        Public Function FindProyectConfig(ByVal Value As String, ByVal GroupName As String) As ProjectConfigInfo
            Dim key As String = If(Value, String.Empty).Trim()
            Dim group As ProjectGroupInfo = If(String.IsNullOrWhiteSpace(GroupName), Nothing, ProjectsGroupsList.Find(Function(g) g.GroupName = GroupName))
            Dim found As ProjectConfigInfo = ProjectsConfigList.Find(Function(p) (String.Equals(p.Code, key, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(p.RFC, key, StringComparison.OrdinalIgnoreCase)) AndAlso
                                                                         (String.IsNullOrWhiteSpace(GroupName) OrElse (group IsNot Nothing AndAlso group.ProjectsCodeList.Contains(p.Code))))
            Return If(found, New ProjectConfigInfo)
        End Function

    End Class

End Namespace
