Option Strict On
Option Explicit On

Partial Public Class List

    '''<summary>
    '''DynamicDataManager1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected DynamicDataManager1 As Global.System.Web.DynamicData.DynamicDataManager

    '''<summary>
    '''FilterRepeater control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected FilterRepeater As Global.System.Web.DynamicData.FilterRepeater

    '''<summary>
    '''GridView1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected GridView1 As Global.System.Web.UI.WebControls.GridView

    '''<summary>
    '''GridDataSource control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected GridDataSource As Global.System.Web.UI.WebControls.LinqDataSource

    '''<summary>
    '''InsertHyperLink control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected InsertHyperLink As Global.System.Web.UI.WebControls.HyperLink
End Class
