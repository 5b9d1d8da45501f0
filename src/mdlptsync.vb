''' <summary>
''' Holds shared references to the courier and rate exception form instances.
''' </summary>
Module mdlptsync
    Public fcouriers As Couriers
    Public frateexceptions As Rate_Exceptions
    Public frateexceptionadd As rateexceptionadd
    Public frateexceptionedit As rateexceptionedit
End Module
