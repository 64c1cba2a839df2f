'The report window: the preview's HTML is handed to WebBrowser1.
Public Class ShowHTMLRpt

End Class
