Option Strict On
Option Explicit On

Partial Public Class ForeignKeyField

    '''<summary>
    '''HyperLink1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected HyperLink1 As Global.System.Web.UI.WebControls.HyperLink
End Class
