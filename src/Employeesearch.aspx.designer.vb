Option Strict On
Option Explicit On


Namespace ASP
Public Class op_employeesearch_aspx
    Inherits Global.OP_Employeesearch

    Private Shared __initialized As Boolean

    Private Shared __stringResource As Object

    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        Dim dependencies() As String
        Me.AppRelativeVirtualPath = "~/OP/Employeesearch.aspx"
        If (Global.ASP.op_employeesearch_aspx.__initialized = False) Then
            Global.ASP.op_employeesearch_aspx.__stringResource = Me.ReadStringResource()
            dependencies = New String(1) {}
            dependencies(0) = "~/OP/Employeesearch.aspx"
            dependencies(1) = "~/OP/Employeesearch.aspx.vb"
            Global.ASP.op_employeesearch_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            Global.ASP.op_employeesearch_aspx.__initialized = True
        End If
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlScriptManager1() As Global.System.Web.UI.ScriptManager
        Dim __ctrl As Global.System.Web.UI.ScriptManager
        __ctrl = New Global.System.Web.UI.ScriptManager()
        Me.ScriptManager1 = __ctrl
        __ctrl.ID = "ScriptManager1"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control2(ByVal __ctrl As Global.System.Web.UI.Control)
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "            <div class=""divNormalMessage"">" & vbCrLf & "                Processing.. Please Wait...</div>" & vbCrLf & "        "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControldivLoadMessage() As Global.System.Web.UI.UpdateProgress
        Dim __ctrl As Global.System.Web.UI.UpdateProgress
        __ctrl = New Global.System.Web.UI.UpdateProgress()
        Me.divLoadMessage = __ctrl
        __ctrl.ProgressTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
        __ctrl.ID = "divLoadMessage"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtempcode() As Global.System.Web.UI.WebControls.TextBox
        Dim __ctrl As Global.System.Web.UI.WebControls.TextBox
        __ctrl = New Global.System.Web.UI.WebControls.TextBox()
        Me.txtempcode = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtempcode"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-right: 5%;")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtempname() As Global.System.Web.UI.WebControls.TextBox
        Dim __ctrl As Global.System.Web.UI.WebControls.TextBox
        __ctrl = New Global.System.Web.UI.WebControls.TextBox()
        Me.txtempname = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtempname"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 79%;")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlbtnsearch() As Global.System.Web.UI.WebControls.Button
        Dim __ctrl As Global.System.Web.UI.WebControls.Button
        __ctrl = New Global.System.Web.UI.WebControls.Button()
        Me.btnsearch = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "btnsearch"
        __ctrl.CssClass = "NewButton"
        __ctrl.Text = "Search Advance [Alt+R]"
        __ctrl.UseSubmitBehavior = True
        __ctrl.ToolTip = "Search"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-right: 3%;")
        __ctrl.AccessKey = "r"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlbtnclear() As Global.System.Web.UI.HtmlControls.HtmlButton
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlButton
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlButton()
        Me.btnclear = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "btnclear"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "button")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("ToolTip", "Clear")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "NewButton")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("accesskey", "c")
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                        Clear [ALT+C]"))
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control4(ByVal __ctrl As Global.System.Web.UI.WebControls.PagerSettings)
        __ctrl.Mode = Global.System.Web.UI.WebControls.PagerButtons.NumericFirstLast
        __ctrl.FirstPageText = "First"
        __ctrl.NextPageText = "Next"
        __ctrl.PreviousPageText = "Prev."
        __ctrl.LastPageText = "Last"
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control5(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "pgr"
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control9() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl
        __ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                    ")
        __ctrl.SetStaticString(1, vbCrLf & "                                ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control9
        Return __ctrl
    End Function

    Public Sub __DataBind__control9(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim Container As Global.System.Web.UI.IDataItemContainer
        Dim target As Global.System.Web.UI.DataBoundLiteralControl = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, Global.System.Web.UI.IDataItemContainer)
        target.SetDataBoundString(0, Global.System.Convert.ToString(Container.DataItemIndex + 1, Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control8(ByVal __ctrl As Global.System.Web.UI.Control)
        Dim __ctrl1 As Global.System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control9()
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control7() As Global.System.Web.UI.WebControls.TemplateField
        Dim __ctrl As Global.System.Web.UI.WebControls.TemplateField
        __ctrl = New Global.System.Web.UI.WebControls.TemplateField()
        __ctrl.ItemTemplate = New Global.System.Web.UI.CompiledBindableTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control8), Nothing)
        __ctrl.HeaderText = "Sl#"
        __ctrl.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control10() As Global.System.Web.UI.WebControls.BoundField
        Dim __ctrl As Global.System.Web.UI.WebControls.BoundField
        __ctrl = New Global.System.Web.UI.WebControls.BoundField()
        __ctrl.DataField = "EMC_ALIAS"
        __ctrl.HeaderText = "Employee #"
        __ctrl.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.ItemStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control11() As Global.System.Web.UI.WebControls.BoundField
        Dim __ctrl As Global.System.Web.UI.WebControls.BoundField
        __ctrl = New Global.System.Web.UI.WebControls.BoundField()
        __ctrl.DataField = "EMC_NAME"
        __ctrl.HeaderText = "Employee Name"
        __ctrl.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.ItemStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control12() As Global.System.Web.UI.WebControls.BoundField
        Dim __ctrl As Global.System.Web.UI.WebControls.BoundField
        __ctrl = New Global.System.Web.UI.WebControls.BoundField()
        __ctrl.DataField = "EMD_DOJ"
        __ctrl.HeaderText = "Date of Join"
        __ctrl.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.ItemStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.DataFormatString = "{0:dd/MM/yyyy}"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control13() As Global.System.Web.UI.WebControls.BoundField
        Dim __ctrl As Global.System.Web.UI.WebControls.BoundField
        __ctrl = New Global.System.Web.UI.WebControls.BoundField()
        __ctrl.DataField = "DSC_DESC"
        __ctrl.HeaderText = "Designation"
        __ctrl.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.ItemStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control14() As Global.System.Web.UI.WebControls.BoundField
        Dim __ctrl As Global.System.Web.UI.WebControls.BoundField
        __ctrl = New Global.System.Web.UI.WebControls.BoundField()
        __ctrl.DataField = "DPC_DESC"
        __ctrl.HeaderText = "Department"
        __ctrl.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.ItemStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control15() As Global.System.Web.UI.WebControls.BoundField
        Dim __ctrl As Global.System.Web.UI.WebControls.BoundField
        __ctrl = New Global.System.Web.UI.WebControls.BoundField()
        __ctrl.DataField = "coc_name"
        __ctrl.HeaderText = "Company"
        __ctrl.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.ItemStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control6(ByVal __ctrl As Global.System.Web.UI.WebControls.DataControlFieldCollection)
        Dim __ctrl1 As Global.System.Web.UI.WebControls.TemplateField = Me.__BuildControl__control7()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As Global.System.Web.UI.WebControls.BoundField = Me.__BuildControl__control10()
        __ctrl.Add(__ctrl2)
        Dim __ctrl3 As Global.System.Web.UI.WebControls.BoundField = Me.__BuildControl__control11()
        __ctrl.Add(__ctrl3)
        Dim __ctrl4 As Global.System.Web.UI.WebControls.BoundField = Me.__BuildControl__control12()
        __ctrl.Add(__ctrl4)
        Dim __ctrl5 As Global.System.Web.UI.WebControls.BoundField = Me.__BuildControl__control13()
        __ctrl.Add(__ctrl5)
        Dim __ctrl6 As Global.System.Web.UI.WebControls.BoundField = Me.__BuildControl__control14()
        __ctrl.Add(__ctrl6)
        Dim __ctrl7 As Global.System.Web.UI.WebControls.BoundField = Me.__BuildControl__control15()
        __ctrl.Add(__ctrl7)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlgrdemployee() As Global.System.Web.UI.WebControls.GridView
        Dim __ctrl As Global.System.Web.UI.WebControls.GridView
        __ctrl = New Global.System.Web.UI.WebControls.GridView()
        Me.grdemployee = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "grdemployee"
        __ctrl.CssClass = "CommonTable dataTable"
        __ctrl.AutoGenerateColumns = False
        __ctrl.CellSpacing = 0
        __ctrl.SortedAscendingCellStyle.BorderColor = Global.System.Drawing.Color.Black
        __ctrl.CellPadding = 4
        __ctrl.AllowPaging = False
        __ctrl.PageSize = 9
        __ctrl.GridLines = Global.System.Web.UI.WebControls.GridLines.None
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "width: 100%")
        __ctrl.ShowHeader = True
        __ctrl.ShowHeaderWhenEmpty = True
        Me.__BuildControl__control4(__ctrl.PagerSettings)
        Me.__BuildControl__control5(__ctrl.PagerStyle)
        Me.__BuildControl__control6(__ctrl.Columns)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control3(ByVal __ctrl As Global.System.Web.UI.Control)
        Dim __ctrl1 As Global.System.Web.UI.WebControls.TextBox
        Dim __ctrl2 As Global.System.Web.UI.WebControls.TextBox
        Dim __ctrl3 As Global.System.Web.UI.WebControls.Button
        Dim __ctrl4 As Global.System.Web.UI.HtmlControls.HtmlButton
        Dim __ctrl5 As Global.System.Web.UI.WebControls.GridView
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 1206, True))
        __ctrl1 = Me.__BuildControltxtempcode()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1206, 331, True))
        __ctrl2 = Me.__BuildControltxtempname()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                                  <td>" & vbCrLf & "                                " & vbCrLf & "                                    "))
        __ctrl3 = Me.__BuildControlbtnsearch()
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                         "))
        __ctrl4 = Me.__BuildControlbtnclear()
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1537, 509, True))
        __ctrl5 = Me.__BuildControlgrdemployee()
        __parser.AddParsedSubObject(__ctrl5)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                    </div>" & vbCrLf & "                          " & vbCrLf & "                    <div style=""clear: both;"">" & vbCrLf & "                    </div>" & vbCrLf & "                </div>" & vbCrLf & "          " & vbCrLf & "          </div>" & vbCrLf & "        "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control17() As Global.System.Web.UI.AsyncPostBackTrigger
        Dim __ctrl As Global.System.Web.UI.AsyncPostBackTrigger
        __ctrl = New Global.System.Web.UI.AsyncPostBackTrigger()
        __ctrl.ControlID = "btnsearch"
        __ctrl.EventName = "Click"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control18() As Global.System.Web.UI.AsyncPostBackTrigger
        Dim __ctrl As Global.System.Web.UI.AsyncPostBackTrigger
        __ctrl = New Global.System.Web.UI.AsyncPostBackTrigger()
        __ctrl.ControlID = "btnclear"
        __ctrl.EventName = "ServerClick"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control16(ByVal __ctrl As Global.System.Web.UI.UpdatePanelTriggerCollection)
        Dim __ctrl1 As Global.System.Web.UI.AsyncPostBackTrigger = Me.__BuildControl__control17()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As Global.System.Web.UI.AsyncPostBackTrigger = Me.__BuildControl__control18()
        __ctrl.Add(__ctrl2)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlUpdatePanel1() As Global.System.Web.UI.UpdatePanel
        Dim __ctrl As Global.System.Web.UI.UpdatePanel
        __ctrl = New Global.System.Web.UI.UpdatePanel()
        Me.UpdatePanel1 = __ctrl
        __ctrl.ContentTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control3))
        __ctrl.ID = "UpdatePanel1"
        Me.__BuildControl__control16(__ctrl.Triggers)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlform1() As Global.System.Web.UI.HtmlControls.HtmlForm
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlForm
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlForm()
        Me.form1 = __ctrl
        __ctrl.ID = "form1"
        Dim __ctrl1 As Global.System.Web.UI.ScriptManager
        Dim __ctrl2 As Global.System.Web.UI.UpdateProgress
        Dim __ctrl3 As Global.System.Web.UI.UpdatePanel
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "    "))
        __ctrl1 = Me.__BuildControlScriptManager1()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "    "))
        __ctrl2 = Me.__BuildControldivLoadMessage()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "    <div id=""divMessage"" class=""divNormalMessage"" style=""display: none"">" & vbCrLf & "    </div>" & vbCrLf & "    "))
        __ctrl3 = Me.__BuildControlUpdatePanel1()
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "    "))
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControlTree(ByVal __ctrl As op_employeesearch_aspx)
        Me.InitializeCulture()
        Dim __ctrl1 As Global.System.Web.UI.HtmlControls.HtmlForm
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2046, 4047, True))
        __ctrl1 = Me.__BuildControlform1()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(Global.ASP.op_employeesearch_aspx.__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(Global.ASP.op_employeesearch_aspx.__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function GetTypeHashCode() As Integer
        Return -1265925694
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Sub ProcessRequest(ByVal context As Global.System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
