<%@ Page MasterPageFile="~/HK/HouseKeepingHome.master" %>
