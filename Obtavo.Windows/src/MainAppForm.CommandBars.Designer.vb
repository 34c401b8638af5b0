Partial Public Class MainAppForm
    Inherits TaskForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainAppForm))
        CType(Me.TopRebar119, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar119, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar119, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar118, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar118, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar118, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar117, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar117, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar117, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar116, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar116, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar116, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar115, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar115, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar115, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar114, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar114, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar114, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar113, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar113, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar113, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar112, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar112, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar112, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar111, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar111, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar111, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar110, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar110, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar110, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar109, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar109, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar109, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar108, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar108, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar108, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar107, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar107, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar107, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar106, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar106, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar106, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar105, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar105, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar105, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar104, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar104, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar104, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar103, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar103, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar103, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar99, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar99, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar99, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar98, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar98, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar98, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar97, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar97, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar97, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar96, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar96, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar96, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar95, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar95, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar95, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar94, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar94, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar94, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar93, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar93, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar93, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar92, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar92, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar92, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar91, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar91, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar91, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar89, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar89, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar89, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar86, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar86, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar86, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar85, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar85, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar85, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar84, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar84, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar84, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar79, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar79, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar79, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainStatusBar.SuspendLayout()
        Me.PanelsContainerPanel.SuspendLayout()
        CType(Me.ContentUPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContentUPanel.SuspendLayout()
        Me.ContentUPanelContainer.SuspendLayout()
        CType(Me.TasksManagerUPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TasksManagerUPanel.SuspendLayout()
        Me.TasksManagerUPanelContainer.SuspendLayout()
        CType(Me.NavigatorUPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigatorUPanel.SuspendLayout()
        CType(Me.AdministrativeUtilUPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AdministrativeUtilUPanel.SuspendLayout()
        Me.AdministrativeUtilUPanelContainer.SuspendLayout()
        CType(Me.OwnerActivityUPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OwnerActivityUPanel.SuspendLayout()
        Me.OwnerActivityUPanelContainer.SuspendLayout()
        CType(Me.GeneralActivityUIPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GeneralActivityUIPanel.SuspendLayout()
        Me.GeneralActivityUIPanelContainer.SuspendLayout()
        CType(Me.MainPanelManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LoadingProgressBar
        '
        Me.LoadingProgressBar.BackgroundFormatStyle.BackColor = System.Drawing.Color.White
        Me.LoadingProgressBar.BorderStyle = Janus.Windows.UI.BorderStyle.Flat
        Me.LoadingProgressBar.Location = New System.Drawing.Point(546, 2)
        Me.LoadingProgressBar.Name = "LoadingProgressBar"
        Me.LoadingProgressBar.ProgressFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LoadingProgressBar.Size = New System.Drawing.Size(160, 19)
        Me.LoadingProgressBar.TabIndex = 3
        Me.LoadingProgressBar.TabStop = False
        '
        'TaskManagerControl
        '
        Me.TaskManagerControl.BackColor = System.Drawing.SystemColors.Highlight
        Me.TaskManagerControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TaskManagerControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TaskManagerControl.IsModified = False
        Me.TaskManagerControl.Location = New System.Drawing.Point(2, 2)
        Me.TaskManagerControl.Name = "TaskManagerControl"
        Me.TaskManagerControl.Size = New System.Drawing.Size(996, 26)
        Me.TaskManagerControl.TabIndex = 3
        '
        'BarsPanel
        '
        Me.BarsPanel.Controls.Add(Me.TopRebar1)
        Me.BarsPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarsPanel.Location = New System.Drawing.Point(0, 0)
        Me.BarsPanel.Name = "BarsPanel"
        Me.BarsPanel.Size = New System.Drawing.Size(1028, 48)
        Me.BarsPanel.TabIndex = 1
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarMenu, Me.UiCommandBarTools})
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Controls.Add(Me.UiCommandBarMenu)
        Me.TopRebar1.Controls.Add(Me.UiCommandBarTools)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(1028, 50)
        Me.TopRebar1.TabIndex = 10
        '
        'UiCommandBarTools
        '
        Me.UiCommandBarTools.CommandManager = Me.MainCommandManager
        Me.UiCommandBarTools.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandCut1, Me.CommandCopy1, Me.CommandPaste1, Me.Separator6, Me.CommandUndo1})
        Me.UiCommandBarTools.ImageList = Me.GeneralActivityImageList
        Me.UiCommandBarTools.Key = "CommandBarTools"
        Me.UiCommandBarTools.Location = New System.Drawing.Point(0, 24)
        Me.UiCommandBarTools.Name = "UiCommandBarTools"
        Me.UiCommandBarTools.RowIndex = 1
        Me.UiCommandBarTools.Size = New System.Drawing.Size(213, 26)
        Me.UiCommandBarTools.TabIndex = 2
        Me.UiCommandBarTools.Text = "CommandBarTools"
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarMenu, Me.UiCommandBarTools})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandFile, Me.CommandEdit, Me.CommandView, Me.CommandHelp, Me.CommandCut, Me.CommandCopy, Me.CommandPaste, Me.CommandNew, Me.CommandNewWorkOrder, Me.CommandNewItem, Me.CommandNewContact, Me.CommandExport, Me.CommandImport, Me.CommandChangeOwnerAccount, Me.CommandPrint, Me.CommandPrintPreview, Me.CommandReports, Me.CommandExit, Me.CommandHelpContents, Me.CommandOnlineSupport, Me.CommandAbout, Me.CommandInventoryReports, Me.CommandByManufacturer, Me.CommandByItem, Me.CommandLogout, Me.CommandUndo, Me.CommandAddWoIn, Me.CommandAddWoOut, Me.CommandWindow, Me.CommandCloseAllWindows, Me.CommandAddTo, Me.CommandRunWizard, Me.CommandTools, Me.CommandCounterManagement, Me.CommandAdministrationCounters, Me.CommandGeneralCounters, Me.CommandAccountCounters, Me.CommandClose, Me.CommandCurrencyManagement, Me.CommandWindowsCalculator, Me.CommandCheckUpdate})
        Me.MainCommandManager.ContainerControl = Me.BarsPanel
        Me.MainCommandManager.Id = New System.Guid("5de5592d-6bab-4e9e-b246-0283d7c3d9c8")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar1
        Me.MainCommandManager.LockCommandBars = True
        Me.MainCommandManager.RightRebar = Me.RightRebar1
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.ShowQuickCustomizeMenu = False
        Me.MainCommandManager.ShowShortcutInToolTips = True
        Me.MainCommandManager.TopRebar = Me.TopRebar1
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.MainCommandManager
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 48)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(1028, 0)
        Me.BottomRebar1.TabIndex = 3
        '
        'UiCommandBarMenu
        '
        Me.UiCommandBarMenu.CommandBarType = Janus.Windows.UI.CommandBars.CommandBarType.Menu
        Me.UiCommandBarMenu.CommandManager = Me.MainCommandManager
        Me.UiCommandBarMenu.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandFile1, Me.CommandEdit1, Me.CommandView1, Me.CommandReports1, Me.CommandTools1, Me.CommandWindow1, Me.CommandHelp1, Me.CommandRunWizard1})
        Me.UiCommandBarMenu.ImageList = Me.GeneralActivityImageList
        Me.UiCommandBarMenu.Key = "CommandBarMenu"
        Me.UiCommandBarMenu.Location = New System.Drawing.Point(0, 0)
        Me.UiCommandBarMenu.Name = "UiCommandBarMenu"
        Me.UiCommandBarMenu.RowIndex = 0
        Me.UiCommandBarMenu.Size = New System.Drawing.Size(1028, 24)
        Me.UiCommandBarMenu.TabIndex = 1
        Me.UiCommandBarMenu.Text = "CommandBar1"
        '
        'CommandFile1
        '
        Me.CommandFile1.Key = "CommandFile"
        Me.CommandFile1.Name = "CommandFile1"
        Me.CommandFile1.Text = "&File"
        '
        'CommandEdit1
        '
        Me.CommandEdit1.Enabled = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandEdit1.Key = "CommandEdit"
        Me.CommandEdit1.Name = "CommandEdit1"
        Me.CommandEdit1.Text = "E&dit"
        '
        'CommandView1
        '
        Me.CommandView1.Key = "CommandView"
        Me.CommandView1.Name = "CommandView1"
        '
        'CommandReports1
        '
        Me.CommandReports1.Key = "CommandReports"
        Me.CommandReports1.Name = "CommandReports1"
        Me.CommandReports1.Text = "&Reports"
        '
        'CommandTools1
        '
        Me.CommandTools1.Key = "CommandTools"
        Me.CommandTools1.Name = "CommandTools1"
        '
        'CommandWindow1
        '
        Me.CommandWindow1.Key = "CommandWindow"
        Me.CommandWindow1.Name = "CommandWindow1"
        '
        'CommandHelp1
        '
        Me.CommandHelp1.Key = "CommandHelp"
        Me.CommandHelp1.Name = "CommandHelp1"
        Me.CommandHelp1.Text = "&Help"
        '
        'CommandRunWizard1
        '
        Me.CommandRunWizard1.Key = COMMAND_RunWizard
        Me.CommandRunWizard1.Name = "CommandRunWizard1"
        '
        'GeneralActivityImageList
        '
        Me.GeneralActivityImageList.ImageStream = CType(resources.GetObject("GeneralActivityImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.GeneralActivityImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.GeneralActivityImageList.Images.SetKeyName(0, "")
        Me.GeneralActivityImageList.Images.SetKeyName(1, "")
        Me.GeneralActivityImageList.Images.SetKeyName(2, "")
        Me.GeneralActivityImageList.Images.SetKeyName(3, "")
        Me.GeneralActivityImageList.Images.SetKeyName(4, "")
        Me.GeneralActivityImageList.Images.SetKeyName(5, "")
        Me.GeneralActivityImageList.Images.SetKeyName(6, "")
        Me.GeneralActivityImageList.Images.SetKeyName(7, "")
        Me.GeneralActivityImageList.Images.SetKeyName(8, "")
        Me.GeneralActivityImageList.Images.SetKeyName(9, "")
        Me.GeneralActivityImageList.Images.SetKeyName(10, "")
        Me.GeneralActivityImageList.Images.SetKeyName(11, "")
        Me.GeneralActivityImageList.Images.SetKeyName(12, "")
        Me.GeneralActivityImageList.Images.SetKeyName(13, "")
        Me.GeneralActivityImageList.Images.SetKeyName(14, "")
        Me.GeneralActivityImageList.Images.SetKeyName(15, "")
        Me.GeneralActivityImageList.Images.SetKeyName(16, "")
        Me.GeneralActivityImageList.Images.SetKeyName(17, "")
        Me.GeneralActivityImageList.Images.SetKeyName(18, "")
        Me.GeneralActivityImageList.Images.SetKeyName(19, "")
        Me.GeneralActivityImageList.Images.SetKeyName(20, "")
        Me.GeneralActivityImageList.Images.SetKeyName(21, "")
        Me.GeneralActivityImageList.Images.SetKeyName(22, "")
        Me.GeneralActivityImageList.Images.SetKeyName(23, "")
        Me.GeneralActivityImageList.Images.SetKeyName(24, "")
        Me.GeneralActivityImageList.Images.SetKeyName(25, "")
        Me.GeneralActivityImageList.Images.SetKeyName(26, "")
        Me.GeneralActivityImageList.Images.SetKeyName(27, "")
        Me.GeneralActivityImageList.Images.SetKeyName(28, "")
        Me.GeneralActivityImageList.Images.SetKeyName(29, "")
        Me.GeneralActivityImageList.Images.SetKeyName(30, "")
        Me.GeneralActivityImageList.Images.SetKeyName(31, "")
        Me.GeneralActivityImageList.Images.SetKeyName(32, "")
        Me.GeneralActivityImageList.Images.SetKeyName(33, "")
        Me.GeneralActivityImageList.Images.SetKeyName(34, "")
        Me.GeneralActivityImageList.Images.SetKeyName(35, "")
        Me.GeneralActivityImageList.Images.SetKeyName(36, "")
        Me.GeneralActivityImageList.Images.SetKeyName(37, "")
        Me.GeneralActivityImageList.Images.SetKeyName(38, "")
        Me.GeneralActivityImageList.Images.SetKeyName(39, "")
        Me.GeneralActivityImageList.Images.SetKeyName(40, "")
        Me.GeneralActivityImageList.Images.SetKeyName(41, "")
        Me.GeneralActivityImageList.Images.SetKeyName(42, "")
        Me.GeneralActivityImageList.Images.SetKeyName(43, "")
        '
        'CommandFile
        '
        Me.CommandFile.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandNew1, Me.Separator1, Me.CommandLogout1, Me.CommandChangeOwnerAccount1, Me.Separator2, Me.CommandClose1, Me.CommandExit1})
        Me.CommandFile.Key = "CommandFile"
        Me.CommandFile.Name = "CommandFile"
        Me.CommandFile.Text = "&File"
        '
        'CommandNew1
        '
        Me.CommandNew1.Key = "CommandNew"
        Me.CommandNew1.Name = "CommandNew1"
        Me.CommandNew1.Text = "&New"
        '
        'Separator1
        '
        Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator1.Key = "Separator"
        Me.Separator1.Name = "Separator1"
        '
        'CommandLogout1
        '
        Me.CommandLogout1.Key = COMMAND_Logout
        Me.CommandLogout1.Name = "CommandLogout1"
        Me.CommandLogout1.Shortcut = System.Windows.Forms.Shortcut.ShiftF2
        Me.CommandLogout1.Text = "&Logout..."
        '
        'CommandChangeOwnerAccount1
        '
        Me.CommandChangeOwnerAccount1.Key = COMMAND_ChangeOwnerAccount
        Me.CommandChangeOwnerAccount1.Name = "CommandChangeOwnerAccount1"
        Me.CommandChangeOwnerAccount1.Shortcut = System.Windows.Forms.Shortcut.ShiftF3
        Me.CommandChangeOwnerAccount1.Text = "Switch Owner &Account..."
        '
        'Separator2
        '
        Me.Separator2.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator2.Key = "Separator"
        Me.Separator2.Name = "Separator2"
        '
        'CommandClose1
        '
        Me.CommandClose1.Key = COMMAND_Close
        Me.CommandClose1.Name = "CommandClose1"
        Me.CommandClose1.Shortcut = System.Windows.Forms.Shortcut.AltF4
        '
        'CommandExit1
        '
        Me.CommandExit1.Key = COMMAND_Exit
        Me.CommandExit1.Name = "CommandExit1"
        '
        'CommandEdit
        '
        Me.CommandEdit.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandCut2, Me.CommandCopy2, Me.CommandPaste2, Me.Separator5, Me.CommandUndo2})
        Me.CommandEdit.Enabled = Janus.Windows.UI.InheritableBoolean.[False]
        Me.CommandEdit.Key = "CommandEdit"
        Me.CommandEdit.Name = "CommandEdit"
        Me.CommandEdit.Text = "&Edit"
        '
        'CommandCut2
        '
        Me.CommandCut2.Enabled = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandCut2.Key = COMMAND_Cut
        Me.CommandCut2.Name = "CommandCut2"
        '
        'CommandCopy2
        '
        Me.CommandCopy2.Enabled = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandCopy2.Key = COMMAND_Copy
        Me.CommandCopy2.Name = "CommandCopy2"
        '
        'CommandPaste2
        '
        Me.CommandPaste2.Enabled = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandPaste2.Key = COMMAND_Paste
        Me.CommandPaste2.Name = "CommandPaste2"
        '
        'Separator5
        '
        Me.Separator5.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator5.Key = "Separator"
        Me.Separator5.Name = "Separator5"
        '
        'CommandUndo2
        '
        Me.CommandUndo2.Image = CType(resources.GetObject("CommandUndo2.Image"), System.Drawing.Image)
        Me.CommandUndo2.Key = COMMAND_Undo
        Me.CommandUndo2.Name = "CommandUndo2"
        '
        'CommandView
        '
        Me.CommandView.Enabled = Janus.Windows.UI.InheritableBoolean.[False]
        Me.CommandView.Key = "CommandView"
        Me.CommandView.Name = "CommandView"
        Me.CommandView.Text = "&View"
        Me.CommandView.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'CommandHelp
        '
        Me.CommandHelp.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandHelpContents1, Me.CommandOnlineSupport1, Me.Separator4, Me.CommandCheckUpdate3, Me.CommandAbout1})
        Me.CommandHelp.Enabled = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandHelp.Key = "CommandHelp"
        Me.CommandHelp.Name = "CommandHelp"
        Me.CommandHelp.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.CommandHelp.Text = "&Help"
        Me.CommandHelp.ToolTipText = "Help"
        '
        'CommandHelpContents1
        '
        Me.CommandHelpContents1.Enabled = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandHelpContents1.Key = COMMAND_HelpContents
        Me.CommandHelpContents1.Name = "CommandHelpContents1"
        Me.CommandHelpContents1.Text = "WMSmart &Help"
        Me.CommandHelpContents1.Visible = Janus.Windows.UI.InheritableBoolean.[True]
        '
        'CommandOnlineSupport1
        '
        Me.CommandOnlineSupport1.Key = "CommandOnlineSupport"
        Me.CommandOnlineSupport1.Name = "CommandOnlineSupport1"
        '
        'Separator4
        '
        Me.Separator4.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator4.Key = "Separator"
        Me.Separator4.Name = "Separator4"
        '
        'CommandCheckUpdate3
        '
        Me.CommandCheckUpdate3.Key = COMMAND_CheckUpdates
        Me.CommandCheckUpdate3.Name = "CommandCheckUpdate3"
        Me.CommandCheckUpdate3.Text = "Check for &Updates"
        Me.CommandCheckUpdate3.ToolTipText = "Check for New Version of WMsmart"
        '
        'CommandAbout1
        '
        Me.CommandAbout1.Key = COMMAND_About
        Me.CommandAbout1.Name = "CommandAbout1"
        Me.CommandAbout1.Shortcut = System.Windows.Forms.Shortcut.ShiftF1
        '
        'CommandCut
        '
        Me.CommandCut.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
        Me.CommandCut.Image = CType(resources.GetObject("CommandCut.Image"), System.Drawing.Image)
        Me.CommandCut.Key = COMMAND_Cut
        Me.CommandCut.Name = COMMAND_Cut
        Me.CommandCut.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Me.CommandCut.Text = "Cu&t"
        Me.CommandCut.ToolTipText = "Cut the selected text and put it on the clipboard"
        '
        'CommandCopy
        '
        Me.CommandCopy.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
        Me.CommandCopy.Image = CType(resources.GetObject("CommandCopy.Image"), System.Drawing.Image)
        Me.CommandCopy.Key = COMMAND_Copy
        Me.CommandCopy.Name = COMMAND_Copy
        Me.CommandCopy.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Me.CommandCopy.Text = "&Copy"
        Me.CommandCopy.ToolTipText = "Copy the selected text to the clipboard"
        '
        'CommandPaste
        '
        Me.CommandPaste.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
        Me.CommandPaste.Image = CType(resources.GetObject("CommandPaste.Image"), System.Drawing.Image)
        Me.CommandPaste.Key = COMMAND_Paste
        Me.CommandPaste.Name = COMMAND_Paste
        Me.CommandPaste.Shortcut = System.Windows.Forms.Shortcut.CtrlV
        Me.CommandPaste.Text = "&Paste"
        Me.CommandPaste.ToolTipText = "Paste the text on the clipboard to the current cursor location"
        '
        'CommandNew
        '
        Me.CommandNew.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandNewItem1, Me.CommandNewContact1, Me.CommandAddWoIn2, Me.CommandAddWoOut2, Me.CommandAddTo1})
        Me.CommandNew.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
        Me.CommandNew.Image = CType(resources.GetObject("CommandNew.Image"), System.Drawing.Image)
        Me.CommandNew.Key = "CommandNew"
        Me.CommandNew.Name = "CommandNew"
        Me.CommandNew.Text = "New"
        '
        'CommandNewItem1
        '
        Me.CommandNewItem1.Key = COMMAND_NewItem
        Me.CommandNewItem1.Name = "CommandNewItem1"
        Me.CommandNewItem1.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftI
        Me.CommandNewItem1.Text = "&Item"
        '
        'CommandNewContact1
        '
        Me.CommandNewContact1.Key = COMMAND_NewContact
        Me.CommandNewContact1.Name = "CommandNewContact1"
        Me.CommandNewContact1.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftC
        Me.CommandNewContact1.Text = "&Contact"
        '
        'CommandAddWoIn2
        '
        Me.CommandAddWoIn2.Key = COMMAND_AddWoIn
        Me.CommandAddWoIn2.Name = "CommandAddWoIn2"
        Me.CommandAddWoIn2.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftN
        '
        'CommandAddWoOut2
        '
        Me.CommandAddWoOut2.Key = COMMAND_AddWoOut
        Me.CommandAddWoOut2.Name = "CommandAddWoOut2"
        Me.CommandAddWoOut2.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftO
        Me.CommandAddWoOut2.Text = "Work Order O&ut"
        '
        'CommandAddTo1
        '
        Me.CommandAddTo1.Key = COMMAND_CommandAddTo
        Me.CommandAddTo1.Name = "CommandAddTo1"
        Me.CommandAddTo1.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftT
        '
        'CommandNewWorkOrder
        '
        Me.CommandNewWorkOrder.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandAddWoIn1, Me.CommandAddWoOut1})
        Me.CommandNewWorkOrder.Key = "CommandNewWorkOrder"
        Me.CommandNewWorkOrder.Name = "CommandNewWorkOrder"
        Me.CommandNewWorkOrder.Text = "Work Order"
        '
        'CommandAddWoIn1
        '
        Me.CommandAddWoIn1.Key = COMMAND_AddWoIn
        Me.CommandAddWoIn1.Name = "CommandAddWoIn1"
        Me.CommandAddWoIn1.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftN
        Me.CommandAddWoIn1.Text = "Add Work Order I&n"
        '
        'CommandAddWoOut1
        '
        Me.CommandAddWoOut1.Key = COMMAND_AddWoOut
        Me.CommandAddWoOut1.Name = "CommandAddWoOut1"
        Me.CommandAddWoOut1.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftO
        Me.CommandAddWoOut1.Text = "Add Work Order &Out"
        '
        'CommandNewItem
        '
        Me.CommandNewItem.Key = COMMAND_NewItem
        Me.CommandNewItem.Name = COMMAND_NewItem
        Me.CommandNewItem.Text = "Item"
        '
        'CommandNewContact
        '
        Me.CommandNewContact.Key = COMMAND_NewContact
        Me.CommandNewContact.Name = COMMAND_NewContact
        Me.CommandNewContact.Text = "Contact"
        '
        'CommandExport
        '
        Me.CommandExport.Key = "CommandExport"
        Me.CommandExport.Name = "CommandExport"
        Me.CommandExport.Text = "Export"
        '
        'CommandImport
        '
        Me.CommandImport.Key = "CommandImport"
        Me.CommandImport.Name = "CommandImport"
        Me.CommandImport.Text = "Import"
        '
        'CommandChangeOwnerAccount
        '
        Me.CommandChangeOwnerAccount.Key = COMMAND_ChangeOwnerAccount
        Me.CommandChangeOwnerAccount.Name = COMMAND_ChangeOwnerAccount
        Me.CommandChangeOwnerAccount.Text = "Switch Owner Account..."
        '
        'CommandPrint
        '
        Me.CommandPrint.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
        Me.CommandPrint.Image = CType(resources.GetObject("CommandPrint.Image"), System.Drawing.Image)
        Me.CommandPrint.Key = "CommandPrint"
        Me.CommandPrint.Name = "CommandPrint"
        Me.CommandPrint.Text = "&Print"
        '
        'CommandPrintPreview
        '
        Me.CommandPrintPreview.Key = "CommandPrintPreview"
        Me.CommandPrintPreview.Name = "CommandPrintPreview"
        Me.CommandPrintPreview.Text = "Print Preview"
        '
        'CommandReports
        '
        Me.CommandReports.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandInventoryReports1})
        Me.CommandReports.Key = "CommandReports"
        Me.CommandReports.Name = "CommandReports"
        Me.CommandReports.Text = "Reports"
        Me.CommandReports.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'CommandInventoryReports1
        '
        Me.CommandInventoryReports1.Key = "CommandInventoryReports"
        Me.CommandInventoryReports1.Name = "CommandInventoryReports1"
        Me.CommandInventoryReports1.Text = "&Inventory Report"
        '
        'CommandExit
        '
        Me.CommandExit.Key = COMMAND_Exit
        Me.CommandExit.Name = COMMAND_Exit
        Me.CommandExit.Text = "E&xit"
        '
        'CommandHelpContents
        '
        Me.CommandHelpContents.Enabled = Janus.Windows.UI.InheritableBoolean.[False]
        Me.CommandHelpContents.Key = COMMAND_HelpContents
        Me.CommandHelpContents.Name = COMMAND_HelpContents
        Me.CommandHelpContents.Text = "Help Contents"
        Me.CommandHelpContents.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'CommandOnlineSupport
        '
        Me.CommandOnlineSupport.Enabled = Janus.Windows.UI.InheritableBoolean.[False]
        Me.CommandOnlineSupport.Key = "CommandOnlineSupport"
        Me.CommandOnlineSupport.Name = "CommandOnlineSupport"
        Me.CommandOnlineSupport.Text = "Online Support"
        Me.CommandOnlineSupport.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'CommandAbout
        '
        Me.CommandAbout.Key = COMMAND_About
        Me.CommandAbout.Name = COMMAND_About
        Me.CommandAbout.Text = "&About..."
        '
        'CommandInventoryReports
        '
        Me.CommandInventoryReports.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandByManufacturer1, Me.CommandByItem1})
        Me.CommandInventoryReports.Key = "CommandInventoryReports"
        Me.CommandInventoryReports.Name = "CommandInventoryReports"
        Me.CommandInventoryReports.Text = "Inventory Report"
        '
        'CommandByManufacturer1
        '
        Me.CommandByManufacturer1.Key = COMMAND_ByManufacturer
        Me.CommandByManufacturer1.Name = "CommandByManufacturer1"
        Me.CommandByManufacturer1.Text = "By &Manufacturer"
        '
        'CommandByItem1
        '
        Me.CommandByItem1.Key = COMMAND_ByItem
        Me.CommandByItem1.Name = "CommandByItem1"
        Me.CommandByItem1.Text = "By &Item"
        '
        'CommandByManufacturer
        '
        Me.CommandByManufacturer.Key = COMMAND_ByManufacturer
        Me.CommandByManufacturer.Name = COMMAND_ByManufacturer
        Me.CommandByManufacturer.Text = "By Manufacturer"
        '
        'CommandByItem
        '
        Me.CommandByItem.Key = COMMAND_ByItem
        Me.CommandByItem.Name = COMMAND_ByItem
        Me.CommandByItem.Text = "By Item"
        '
        'CommandLogout
        '
        Me.CommandLogout.Key = COMMAND_Logout
        Me.CommandLogout.Name = COMMAND_Logout
        Me.CommandLogout.Shortcut = System.Windows.Forms.Shortcut.ShiftF9
        Me.CommandLogout.Text = "&Logout..."
        '
        'CommandUndo
        '
        Me.CommandUndo.Image = CType(resources.GetObject("CommandUndo.Image"), System.Drawing.Image)
        Me.CommandUndo.Key = COMMAND_Undo
        Me.CommandUndo.Name = COMMAND_Undo
        Me.CommandUndo.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        Me.CommandUndo.Text = "&Undo"
        Me.CommandUndo.ToolTipText = "Undo the last text edit operation"
        '
        'CommandAddWoIn
        '
        Me.CommandAddWoIn.Key = COMMAND_AddWoIn
        Me.CommandAddWoIn.Name = COMMAND_AddWoIn
        Me.CommandAddWoIn.Text = "Work Order I&n"
        '
        'CommandAddWoOut
        '
        Me.CommandAddWoOut.Key = COMMAND_AddWoOut
        Me.CommandAddWoOut.Name = COMMAND_AddWoOut
        Me.CommandAddWoOut.Text = "Work Order &Out"
        '
        'CommandWindow
        '
        Me.CommandWindow.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandCloseAllWindows1})
        Me.CommandWindow.Key = "CommandWindow"
        Me.CommandWindow.Name = "CommandWindow"
        Me.CommandWindow.Text = "&Window"
        '
        'CommandCloseAllWindows1
        '
        Me.CommandCloseAllWindows1.Key = COMMAND_CloseAllWindows
        Me.CommandCloseAllWindows1.Name = "CommandCloseAllWindows1"
        '
        'CommandCloseAllWindows
        '
        Me.CommandCloseAllWindows.Key = COMMAND_CloseAllWindows
        Me.CommandCloseAllWindows.Name = COMMAND_CloseAllWindows
        Me.CommandCloseAllWindows.Text = "C&lose all Windows"
        '
        'CommandAddTo
        '
        Me.CommandAddTo.Key = COMMAND_CommandAddTo
        Me.CommandAddTo.Name = COMMAND_CommandAddTo
        Me.CommandAddTo.Text = "T&ransfer Order"
        '
        'CommandRunWizard
        '
        Me.CommandRunWizard.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
        Me.CommandRunWizard.Icon = CType(resources.GetObject("CommandRunWizard.Icon"), System.Drawing.Icon)
        Me.CommandRunWizard.Key = COMMAND_RunWizard
        Me.CommandRunWizard.Name = COMMAND_RunWizard
        Me.CommandRunWizard.Text = "Run Wizard"
        Me.CommandRunWizard.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'CommandTools
        '
        Me.CommandTools.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandCounterManagement2, Me.CommandCurrencyManagement2, Me.CommandWindowsCalculator2})
        Me.CommandTools.Key = "CommandTools"
        Me.CommandTools.Name = "CommandTools"
        Me.CommandTools.Text = "&Tools"
        '
        'CommandCounterManagement2
        '
        Me.CommandCounterManagement2.Key = "CommandCounterManagement"
        Me.CommandCounterManagement2.Name = "CommandCounterManagement2"
        '
        'CommandCurrencyManagement2
        '
        Me.CommandCurrencyManagement2.Key = COMMAND_CurrencyManagement
        Me.CommandCurrencyManagement2.Name = "CommandCurrencyManagement2"
        '
        'CommandWindowsCalculator2
        '
        Me.CommandWindowsCalculator2.Key = COMMAND_WindowsCalculator
        Me.CommandWindowsCalculator2.Name = "CommandWindowsCalculator2"
        '
        'CommandCounterManagement
        '
        Me.CommandCounterManagement.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandAdministrationCounters1, Me.CommandGeneralCounters1, Me.CommandAccountCounters1})
        Me.CommandCounterManagement.Key = "CommandCounterManagement"
        Me.CommandCounterManagement.Name = "CommandCounterManagement"
        Me.CommandCounterManagement.Text = "&Counter Management"
        '
        'CommandAdministrationCounters1
        '
        Me.CommandAdministrationCounters1.Key = COMMAND_AdministrationCounters
        Me.CommandAdministrationCounters1.Name = "CommandAdministrationCounters1"
        '
        'CommandGeneralCounters1
        '
        Me.CommandGeneralCounters1.Key = COMMAND_GeneralCounters
        Me.CommandGeneralCounters1.Name = "CommandGeneralCounters1"
        '
        'CommandAccountCounters1
        '
        Me.CommandAccountCounters1.Key = COMMAND_AccountCounters
        Me.CommandAccountCounters1.Name = "CommandAccountCounters1"
    End Sub

End Class
