''' <summary>
''' The room booking screen as the reserved-rooms screen opens it (frmRoomsBOOKING, "Reserved
''' Rooms"): frmRoomBOOK, shown as a dialog.
''' </summary>
Public Class frmBOOKINGRooms
    Inherits frmRoomBOOK
End Class
