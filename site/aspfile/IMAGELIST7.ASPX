<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.IMAGELIST7" %>
