Imports Microsoft.VisualBasic.PowerPacks
Partial Class frmOrder
    Inherits System.Windows.Forms.Form

    Public WithEvents _cmd50_174 As System.Windows.Forms.Button
    Public WithEvents _cmd50_167 As System.Windows.Forms.Button
    Public WithEvents _cmd50_170 As System.Windows.Forms.Button
    Public WithEvents _cmd50_171 As System.Windows.Forms.Button
    Public WithEvents _cmd50_169 As System.Windows.Forms.Button
    Public WithEvents cmdMojiClear As System.Windows.Forms.Button
    Public WithEvents txtMojiSearch As System.Windows.Forms.TextBox
    Public WithEvents _cmd50_185 As System.Windows.Forms.Button
    Public WithEvents _cmd50_166 As System.Windows.Forms.Button
    Public WithEvents _cmd50_223 As System.Windows.Forms.Button
    Public WithEvents _cmd50_222 As System.Windows.Forms.Button
    Public WithEvents _cmd50_221 As System.Windows.Forms.Button
    Public WithEvents _cmd50_220 As System.Windows.Forms.Button
    Public WithEvents _cmd50_219 As System.Windows.Forms.Button
    Public WithEvents _cmd50_218 As System.Windows.Forms.Button
    Public WithEvents _cmd50_217 As System.Windows.Forms.Button
    Public WithEvents _cmd50_216 As System.Windows.Forms.Button
    Public WithEvents _cmd50_215 As System.Windows.Forms.Button
    Public WithEvents _cmd50_214 As System.Windows.Forms.Button
    Public WithEvents _cmd50_213 As System.Windows.Forms.Button
    Public WithEvents _cmd50_212 As System.Windows.Forms.Button
    Public WithEvents _cmd50_211 As System.Windows.Forms.Button
    Public WithEvents _cmd50_210 As System.Windows.Forms.Button
    Public WithEvents _cmd50_209 As System.Windows.Forms.Button
    Public WithEvents _cmd50_208 As System.Windows.Forms.Button
    Public WithEvents _cmd50_207 As System.Windows.Forms.Button
    Public WithEvents _cmd50_206 As System.Windows.Forms.Button
    Public WithEvents _cmd50_205 As System.Windows.Forms.Button
    Public WithEvents _cmd50_204 As System.Windows.Forms.Button
    Public WithEvents _cmd50_203 As System.Windows.Forms.Button
    Public WithEvents _cmd50_202 As System.Windows.Forms.Button
    Public WithEvents _cmd50_201 As System.Windows.Forms.Button
    Public WithEvents _cmd50_200 As System.Windows.Forms.Button
    Public WithEvents _cmd50_199 As System.Windows.Forms.Button
    Public WithEvents _cmd50_198 As System.Windows.Forms.Button
    Public WithEvents _cmd50_197 As System.Windows.Forms.Button
    Public WithEvents _cmd50_196 As System.Windows.Forms.Button
    Public WithEvents _cmd50_195 As System.Windows.Forms.Button
    Public WithEvents _cmd50_194 As System.Windows.Forms.Button
    Public WithEvents _cmd50_193 As System.Windows.Forms.Button
    Public WithEvents _cmd50_192 As System.Windows.Forms.Button
    Public WithEvents _cmd50_191 As System.Windows.Forms.Button
    Public WithEvents _cmd50_190 As System.Windows.Forms.Button
    Public WithEvents _cmd50_189 As System.Windows.Forms.Button
    Public WithEvents _cmd50_188 As System.Windows.Forms.Button
    Public WithEvents _cmd50_187 As System.Windows.Forms.Button
    Public WithEvents _cmd50_186 As System.Windows.Forms.Button
    Public WithEvents _cmd50_184 As System.Windows.Forms.Button
    Public WithEvents _cmd50_183 As System.Windows.Forms.Button
End Class
