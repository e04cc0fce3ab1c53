<%@ Page Language="vb" AutoEventWireup="false" CodeBehind="Default.aspx.vb" Inherits="ExampleGrid._Default" %>
<%@ Register TagPrefix="telerik" Namespace="Telerik.Web.UI" Assembly="Telerik.Web.UI" %>
<form id="form1" runat="server">
<telerik:RadGrid ID="RadGrid1" runat="server" DataSourceID="AccessDataSource1" OnItemCreated="RadGrid1_ItemCreated" OnItemCommand="RadGrid1_ItemCommand">
<FormTemplate>
<asp:TextBox ID="textB" runat="server" />
<asp:Button ID="cancel" runat="server" CommandName="Cancel" Text="Cancel" />
</FormTemplate>
</telerik:RadGrid>
<asp:AccessDataSource ID="AccessDataSource1" runat="server" DataFile="~/App_Data/Dictations.mdb" SelectCommand="SELECT * FROM Dictations" />
</form>
