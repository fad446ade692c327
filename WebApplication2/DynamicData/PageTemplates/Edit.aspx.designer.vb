Option Strict On
Option Explicit On

Partial Public Class Edit

    '''<summary>
    '''DynamicDataManager1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected DynamicDataManager1 As Global.System.Web.DynamicData.DynamicDataManager

    '''<summary>
    '''DetailsView1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected DetailsView1 As Global.System.Web.UI.WebControls.DetailsView

    '''<summary>
    '''DetailsDataSource control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected DetailsDataSource As Global.System.Web.UI.WebControls.LinqDataSource
End Class
