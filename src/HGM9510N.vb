''' <summary>
''' HGM9510N parallel-set controller: the same reads, writes and register layout as HGM9510
''' (coils 0..167 with function 01, registers 0..128 with function 03; coils 0, 1, 3, 4, 5, 6, 12
''' written with function 05). 控制器型号 follows ModNames, so it shows HGM9510N.
''' </summary>
Public Class HGM9510N
    Inherits HGM9510
End Class
