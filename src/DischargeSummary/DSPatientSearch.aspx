<%@ Page MasterPageFile="~/DischargeSummary/DSHome.master" %>
