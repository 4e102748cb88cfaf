<%@ Control Language="VB" %>
<%-- QueryPasswordsByCustomField: a part of the larger program that src/default.aspx registers but does not use; empty here. --%>
