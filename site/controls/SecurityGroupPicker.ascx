<%@ Control Language="VB" %>
<%-- SecurityGroupPicker: a part of the larger program that src/default.aspx registers but does not use; empty here. --%>
