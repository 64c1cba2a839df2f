'Stands in for the ERP's menu program: it sets the session's globals from App.config and opens the HS Codes screen.
Module Program

    Sub Main()
        With ConfigurationManager.AppSettings
            sMenudesc = .Item("sMenudesc")
            sCompName = .Item("sCompName")
            scompnameprint = .Item("scompnameprint")
            sUserId = .Item("sUserId")
            sAccess = .Item("sAccess")
            dsnCompType = .Item("dsnCompType")
            dsnCompStr = .Item("dsnCompStr")
        End With
        sComponentPath = Application.StartupPath
        Application.Run(New Global.ICHSCODES.ICHSCodes)
    End Sub

End Module
