' Designer part of a DevExpress XtraForm that holds layout spacer and separator items plus four
' string and Boolean state fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormAjustes
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer


    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator4 As DevExpress.XtraLayout.SimpleSeparator

    ''' <summary>
    ''' At class level, Dim makes these fields Private, so only code in FormAjustes's partial
    ''' declarations can read or set them.
    ''' </summary>
    Dim MsgCodeReactiva As String
    Dim MsgCodeActivar As String
    Dim LicenciaUsuario As String
    Dim RestablecerAjustes As Boolean

End Class
