<%@ WebService Language="VB" Class="WSPartedelcuerpo" %>
