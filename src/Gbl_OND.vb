''' <summary>
''' Exposes one program-wide PlanConditionManage instance shared through module scope.
''' </summary>
Module Gbl_OND
    Public Gbl_Mech_PlanCondMan As Typ_PlanCond.PlanConditionManage
End Module
