' Stand-in for the DevExpress controls.
Namespace DevExpress.XtraEditors
End Namespace
