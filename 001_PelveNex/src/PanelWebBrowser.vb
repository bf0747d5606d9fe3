''' <summary>
''' A main-window panel that only holds a browser. The help and announcements screens create one
''' each and navigate its Browser to their page before showing it.
''' </summary>
Public Class PanelWebBrowser

End Class
