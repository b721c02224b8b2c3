Partial Class frmmain
    Inherits System.Windows.Forms.Form

    Friend WithEvents easytab As System.Windows.Forms.TabControl
    Friend WithEvents Internet As System.Windows.Forms.TabPage
    Friend WithEvents Work As System.Windows.Forms.TabPage
    Friend WithEvents Learn As System.Windows.Forms.TabPage
    Friend WithEvents Play As System.Windows.Forms.TabPage
    Friend WithEvents Settings As System.Windows.Forms.TabPage
    Friend WithEvents Favorites As System.Windows.Forms.TabPage
    Friend WithEvents Help As System.Windows.Forms.TabPage
    Friend WithEvents ImgListTC As System.Windows.Forms.ImageList
    Friend WithEvents i0 As System.Windows.Forms.Button
    Friend WithEvents i4 As System.Windows.Forms.Button
    Friend WithEvents i3 As System.Windows.Forms.Button
    Friend WithEvents i2 As System.Windows.Forms.Button
    Friend WithEvents i1 As System.Windows.Forms.Button
    Friend WithEvents i13 As System.Windows.Forms.Button
    Friend WithEvents i12 As System.Windows.Forms.Button
    Friend WithEvents i11 As System.Windows.Forms.Button
    Friend WithEvents i10 As System.Windows.Forms.Button
    Friend WithEvents i9 As System.Windows.Forms.Button
    Friend WithEvents i8 As System.Windows.Forms.Button
    Friend WithEvents i7 As System.Windows.Forms.Button
    Friend WithEvents i6 As System.Windows.Forms.Button
    Friend WithEvents i5 As System.Windows.Forms.Button
    Friend WithEvents w13 As System.Windows.Forms.Button
    Friend WithEvents w12 As System.Windows.Forms.Button
    Friend WithEvents w11 As System.Windows.Forms.Button
    Friend WithEvents w10 As System.Windows.Forms.Button
    Friend WithEvents w9 As System.Windows.Forms.Button
    Friend WithEvents w8 As System.Windows.Forms.Button
    Friend WithEvents w7 As System.Windows.Forms.Button
    Friend WithEvents w6 As System.Windows.Forms.Button
    Friend WithEvents w5 As System.Windows.Forms.Button
    Friend WithEvents w4 As System.Windows.Forms.Button
    Friend WithEvents w3 As System.Windows.Forms.Button
    Friend WithEvents w2 As System.Windows.Forms.Button
    Friend WithEvents w1 As System.Windows.Forms.Button
    Friend WithEvents w0 As System.Windows.Forms.Button
    Friend WithEvents l13 As System.Windows.Forms.Button
    Friend WithEvents l12 As System.Windows.Forms.Button
    Friend WithEvents l11 As System.Windows.Forms.Button
    Friend WithEvents l10 As System.Windows.Forms.Button
    Friend WithEvents l9 As System.Windows.Forms.Button
    Friend WithEvents l8 As System.Windows.Forms.Button
    Friend WithEvents l7 As System.Windows.Forms.Button

End Class
