<%@ Control Language="VB" %>
<%-- PasswordListPickerForMoves: a part of the larger program that src/default.aspx registers but does not use; empty here. --%>
