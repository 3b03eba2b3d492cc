<%@ Application Language="C#" Inherits="FocusStyleVB.Global" %>
