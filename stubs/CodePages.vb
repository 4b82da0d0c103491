' Off Windows only: Mono's own code page 936 lacks GBK's user-defined areas, so Asc and Chr, which
' readaccess1 and readaccess2 use, give "?" there. This registers the complete code page 936 of the
' System.Text.Encoding.CodePages package before Form1 first calls them.
Partial Class Form1
    Shared Sub New()
        System.Text.Encoding.RegisterProvider(System.Text.CodePagesEncodingProvider.Instance)
    End Sub
End Class
