Partial Class listartdev
    Inherits DevExpress.XtraEditors.XtraForm

End Class
