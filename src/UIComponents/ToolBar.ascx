<%@ Control Inherits="ToolBar" %>
<div class="ToolBar">Billing <span id="spnToolBarDate" class="ToolBarDate"></span></div>
