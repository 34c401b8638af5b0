' The product's name: window titles, the help file (WMSmart.chm) and the licence and update requests read it
' through Application.ProductName.
<Assembly: System.Reflection.AssemblyProduct("WMSmart")>
