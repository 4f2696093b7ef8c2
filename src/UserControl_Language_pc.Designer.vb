<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControl_Language_pc
    Inherits System.Windows.Forms.UserControl

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.button_sprache_ru = New Telephone_System_Manager.MyButton()
        Me.button_sprache_se = New Telephone_System_Manager.MyButton()
        Me.button_sprache_no = New Telephone_System_Manager.MyButton()
        Me.button_sprache_fi = New Telephone_System_Manager.MyButton()
        Me.button_sprache_ch = New Telephone_System_Manager.MyButton()
        Me.button_sprache_es = New Telephone_System_Manager.MyButton()
        Me.button_sprache_nl = New Telephone_System_Manager.MyButton()
        Me.button_sprache_it = New Telephone_System_Manager.MyButton()
        Me.button_sprache_fr = New Telephone_System_Manager.MyButton()
        Me.button_sprache_en = New Telephone_System_Manager.MyButton()
        Me.button_sprache_tr = New Telephone_System_Manager.MyButton()
        Me.button_sprache_gr = New Telephone_System_Manager.MyButton()
        Me.button_sprache_de = New Telephone_System_Manager.MyButton()
        Me.SuspendLayout()
        '
        'button_sprache_ru
        '
        Me.button_sprache_ru.AutoEllipsis = True
        Me.button_sprache_ru.BackColor = System.Drawing.Color.Transparent
        Me.button_sprache_ru.BackgroundImage = My.Resources.Images.button_sprache_ru
        Me.button_sprache_ru.BackgroundImageMouseDown = My.Resources.Images.button_sprache_ru_down
        Me.button_sprache_ru.BackgroundImageMouseHover = My.Resources.Images.button_sprache_ru
        Me.button_sprache_ru.BackgroundImageMouseUp = My.Resources.Images.button_sprache_ru
        Me.button_sprache_ru.FlatAppearance.BorderSize = 0
        Me.button_sprache_ru.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_ru.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_ru.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_ru.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.button_sprache_ru.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_sprache_ru.ForeColor = System.Drawing.Color.Black
        Me.button_sprache_ru.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_sprache_ru.Location = New System.Drawing.Point(259, 246)
        Me.button_sprache_ru.Margin = New System.Windows.Forms.Padding(0)
        Me.button_sprache_ru.MyAutoSize = False
        Me.button_sprache_ru.Name = "button_sprache_ru"
        Me.button_sprache_ru.Padding = New System.Windows.Forms.Padding(40, 0, 5, 0)
        Me.button_sprache_ru.Size = New System.Drawing.Size(201, 35)
        Me.button_sprache_ru.TabIndex = 3
        Me.button_sprache_ru.TabStop = False
        Me.button_sprache_ru.Tag = "ru-RU"
        Me.button_sprache_ru.Text = "Русский"
        Me.button_sprache_ru.UseVisualStyleBackColor = True
        '
        'button_sprache_se
        '
        Me.button_sprache_se.AutoEllipsis = True
        Me.button_sprache_se.BackColor = System.Drawing.Color.Transparent
        Me.button_sprache_se.BackgroundImage = My.Resources.Images.button_sprache_se
        Me.button_sprache_se.BackgroundImageMouseDown = My.Resources.Images.button_sprache_se_down
        Me.button_sprache_se.BackgroundImageMouseHover = My.Resources.Images.button_sprache_se
        Me.button_sprache_se.BackgroundImageMouseUp = My.Resources.Images.button_sprache_se
        Me.button_sprache_se.FlatAppearance.BorderSize = 0
        Me.button_sprache_se.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_se.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_se.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_se.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.button_sprache_se.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_sprache_se.ForeColor = System.Drawing.Color.Black
        Me.button_sprache_se.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_sprache_se.Location = New System.Drawing.Point(33, 199)
        Me.button_sprache_se.Margin = New System.Windows.Forms.Padding(0)
        Me.button_sprache_se.MyAutoSize = False
        Me.button_sprache_se.Name = "button_sprache_se"
        Me.button_sprache_se.Padding = New System.Windows.Forms.Padding(40, 0, 5, 0)
        Me.button_sprache_se.Size = New System.Drawing.Size(201, 35)
        Me.button_sprache_se.TabIndex = 3
        Me.button_sprache_se.TabStop = False
        Me.button_sprache_se.Tag = "sv-SE"
        Me.button_sprache_se.Text = "Svenska"
        Me.button_sprache_se.UseVisualStyleBackColor = True
        '
        'button_sprache_no
        '
        Me.button_sprache_no.AutoEllipsis = True
        Me.button_sprache_no.BackColor = System.Drawing.Color.Transparent
        Me.button_sprache_no.BackgroundImage = My.Resources.Images.button_sprache_no
        Me.button_sprache_no.BackgroundImageMouseDown = My.Resources.Images.button_sprache_no_down
        Me.button_sprache_no.BackgroundImageMouseHover = My.Resources.Images.button_sprache_no
        Me.button_sprache_no.BackgroundImageMouseUp = My.Resources.Images.button_sprache_no
        Me.button_sprache_no.FlatAppearance.BorderSize = 0
        Me.button_sprache_no.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_no.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_no.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_no.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.button_sprache_no.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_sprache_no.ForeColor = System.Drawing.Color.Black
        Me.button_sprache_no.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_sprache_no.Location = New System.Drawing.Point(259, 199)
        Me.button_sprache_no.Margin = New System.Windows.Forms.Padding(0)
        Me.button_sprache_no.MyAutoSize = False
        Me.button_sprache_no.Name = "button_sprache_no"
        Me.button_sprache_no.Padding = New System.Windows.Forms.Padding(40, 0, 5, 0)
        Me.button_sprache_no.Size = New System.Drawing.Size(201, 35)
        Me.button_sprache_no.TabIndex = 3
        Me.button_sprache_no.TabStop = False
        Me.button_sprache_no.Tag = "nn-NO"
        Me.button_sprache_no.Text = "Norsk"
        Me.button_sprache_no.UseVisualStyleBackColor = True
        '
        'button_sprache_fi
        '
        Me.button_sprache_fi.AutoEllipsis = True
        Me.button_sprache_fi.BackColor = System.Drawing.Color.Transparent
        Me.button_sprache_fi.BackgroundImage = My.Resources.Images.button_sprache_fi
        Me.button_sprache_fi.BackgroundImageMouseDown = My.Resources.Images.button_sprache_fi_down
        Me.button_sprache_fi.BackgroundImageMouseHover = My.Resources.Images.button_sprache_fi
        Me.button_sprache_fi.BackgroundImageMouseUp = My.Resources.Images.button_sprache_fi
        Me.button_sprache_fi.FlatAppearance.BorderSize = 0
        Me.button_sprache_fi.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_fi.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_fi.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_fi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.button_sprache_fi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_sprache_fi.ForeColor = System.Drawing.Color.Black
        Me.button_sprache_fi.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_sprache_fi.Location = New System.Drawing.Point(33, 152)
        Me.button_sprache_fi.Margin = New System.Windows.Forms.Padding(0)
        Me.button_sprache_fi.MyAutoSize = False
        Me.button_sprache_fi.Name = "button_sprache_fi"
        Me.button_sprache_fi.Padding = New System.Windows.Forms.Padding(40, 0, 5, 0)
        Me.button_sprache_fi.Size = New System.Drawing.Size(201, 35)
        Me.button_sprache_fi.TabIndex = 3
        Me.button_sprache_fi.TabStop = False
        Me.button_sprache_fi.Tag = "fi-FI"
        Me.button_sprache_fi.Text = "Suomi"
        Me.button_sprache_fi.UseVisualStyleBackColor = True
        '
        'button_sprache_ch
        '
        Me.button_sprache_ch.AutoEllipsis = True
        Me.button_sprache_ch.BackColor = System.Drawing.Color.Transparent
        Me.button_sprache_ch.BackgroundImage = My.Resources.Images.button_sprache_ch
        Me.button_sprache_ch.BackgroundImageMouseDown = My.Resources.Images.button_sprache_ch_down
        Me.button_sprache_ch.BackgroundImageMouseHover = My.Resources.Images.button_sprache_ch
        Me.button_sprache_ch.BackgroundImageMouseUp = My.Resources.Images.button_sprache_ch
        Me.button_sprache_ch.FlatAppearance.BorderSize = 0
        Me.button_sprache_ch.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_ch.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_ch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_ch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.button_sprache_ch.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_sprache_ch.ForeColor = System.Drawing.Color.Black
        Me.button_sprache_ch.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_sprache_ch.Location = New System.Drawing.Point(259, 152)
        Me.button_sprache_ch.Margin = New System.Windows.Forms.Padding(0)
        Me.button_sprache_ch.MyAutoSize = False
        Me.button_sprache_ch.Name = "button_sprache_ch"
        Me.button_sprache_ch.Padding = New System.Windows.Forms.Padding(40, 0, 5, 0)
        Me.button_sprache_ch.Size = New System.Drawing.Size(201, 35)
        Me.button_sprache_ch.TabIndex = 3
        Me.button_sprache_ch.TabStop = False
        Me.button_sprache_ch.Tag = "da-DK"
        Me.button_sprache_ch.Text = "Dansk"
        Me.button_sprache_ch.UseVisualStyleBackColor = True
        '
        'button_sprache_es
        '
        Me.button_sprache_es.AutoEllipsis = True
        Me.button_sprache_es.BackColor = System.Drawing.Color.Transparent
        Me.button_sprache_es.BackgroundImage = My.Resources.Images.button_sprache_es
        Me.button_sprache_es.BackgroundImageMouseDown = My.Resources.Images.button_sprache_es_down
        Me.button_sprache_es.BackgroundImageMouseHover = My.Resources.Images.button_sprache_es
        Me.button_sprache_es.BackgroundImageMouseUp = My.Resources.Images.button_sprache_es
        Me.button_sprache_es.FlatAppearance.BorderSize = 0
        Me.button_sprache_es.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_es.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_es.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_es.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.button_sprache_es.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_sprache_es.ForeColor = System.Drawing.Color.Black
        Me.button_sprache_es.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_sprache_es.Location = New System.Drawing.Point(259, 105)
        Me.button_sprache_es.Margin = New System.Windows.Forms.Padding(0)
        Me.button_sprache_es.MyAutoSize = False
        Me.button_sprache_es.Name = "button_sprache_es"
        Me.button_sprache_es.Padding = New System.Windows.Forms.Padding(40, 0, 5, 0)
        Me.button_sprache_es.Size = New System.Drawing.Size(201, 35)
        Me.button_sprache_es.TabIndex = 3
        Me.button_sprache_es.TabStop = False
        Me.button_sprache_es.Tag = "es-ES"
        Me.button_sprache_es.Text = "Español"
        Me.button_sprache_es.UseVisualStyleBackColor = True
        '
        'button_sprache_nl
        '
        Me.button_sprache_nl.AutoEllipsis = True
        Me.button_sprache_nl.BackColor = System.Drawing.Color.Transparent
        Me.button_sprache_nl.BackgroundImage = My.Resources.Images.button_sprache_nl
        Me.button_sprache_nl.BackgroundImageMouseDown = My.Resources.Images.button_sprache_nl_down
        Me.button_sprache_nl.BackgroundImageMouseHover = My.Resources.Images.button_sprache_nl
        Me.button_sprache_nl.BackgroundImageMouseUp = My.Resources.Images.button_sprache_nl
        Me.button_sprache_nl.FlatAppearance.BorderSize = 0
        Me.button_sprache_nl.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_nl.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_nl.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_nl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.button_sprache_nl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_sprache_nl.ForeColor = System.Drawing.Color.Black
        Me.button_sprache_nl.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_sprache_nl.Location = New System.Drawing.Point(33, 105)
        Me.button_sprache_nl.Margin = New System.Windows.Forms.Padding(0)
        Me.button_sprache_nl.MyAutoSize = False
        Me.button_sprache_nl.Name = "button_sprache_nl"
        Me.button_sprache_nl.Padding = New System.Windows.Forms.Padding(40, 0, 5, 0)
        Me.button_sprache_nl.Size = New System.Drawing.Size(201, 35)
        Me.button_sprache_nl.TabIndex = 3
        Me.button_sprache_nl.TabStop = False
        Me.button_sprache_nl.Tag = "nl-NL"
        Me.button_sprache_nl.Text = "Nederlands"
        Me.button_sprache_nl.UseVisualStyleBackColor = True
        '
        'button_sprache_it
        '
        Me.button_sprache_it.AutoEllipsis = True
        Me.button_sprache_it.BackColor = System.Drawing.Color.Transparent
        Me.button_sprache_it.BackgroundImage = My.Resources.Images.button_sprache_it
        Me.button_sprache_it.BackgroundImageMouseDown = My.Resources.Images.button_sprache_it_down
        Me.button_sprache_it.BackgroundImageMouseHover = My.Resources.Images.button_sprache_it
        Me.button_sprache_it.BackgroundImageMouseUp = My.Resources.Images.button_sprache_it
        Me.button_sprache_it.FlatAppearance.BorderSize = 0
        Me.button_sprache_it.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_it.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_it.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_it.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.button_sprache_it.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_sprache_it.ForeColor = System.Drawing.Color.Black
        Me.button_sprache_it.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_sprache_it.Location = New System.Drawing.Point(259, 58)
        Me.button_sprache_it.Margin = New System.Windows.Forms.Padding(0)
        Me.button_sprache_it.MyAutoSize = False
        Me.button_sprache_it.Name = "button_sprache_it"
        Me.button_sprache_it.Padding = New System.Windows.Forms.Padding(40, 0, 5, 0)
        Me.button_sprache_it.Size = New System.Drawing.Size(201, 35)
        Me.button_sprache_it.TabIndex = 3
        Me.button_sprache_it.TabStop = False
        Me.button_sprache_it.Tag = "it-IT"
        Me.button_sprache_it.Text = "Italiano"
        Me.button_sprache_it.UseVisualStyleBackColor = True
        '
        'button_sprache_fr
        '
        Me.button_sprache_fr.AutoEllipsis = True
        Me.button_sprache_fr.BackColor = System.Drawing.Color.Transparent
        Me.button_sprache_fr.BackgroundImage = My.Resources.Images.button_sprache_fr
        Me.button_sprache_fr.BackgroundImageMouseDown = My.Resources.Images.button_sprache_fr_down
        Me.button_sprache_fr.BackgroundImageMouseHover = My.Resources.Images.button_sprache_fr
        Me.button_sprache_fr.BackgroundImageMouseUp = My.Resources.Images.button_sprache_fr
        Me.button_sprache_fr.FlatAppearance.BorderSize = 0
        Me.button_sprache_fr.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_fr.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_fr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_fr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.button_sprache_fr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_sprache_fr.ForeColor = System.Drawing.Color.Black
        Me.button_sprache_fr.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_sprache_fr.Location = New System.Drawing.Point(33, 58)
        Me.button_sprache_fr.Margin = New System.Windows.Forms.Padding(0)
        Me.button_sprache_fr.MyAutoSize = False
        Me.button_sprache_fr.Name = "button_sprache_fr"
        Me.button_sprache_fr.Padding = New System.Windows.Forms.Padding(40, 0, 5, 0)
        Me.button_sprache_fr.Size = New System.Drawing.Size(201, 35)
        Me.button_sprache_fr.TabIndex = 3
        Me.button_sprache_fr.TabStop = False
        Me.button_sprache_fr.Tag = "fr-FR"
        Me.button_sprache_fr.Text = "Français"
        Me.button_sprache_fr.UseVisualStyleBackColor = True
        '
        'button_sprache_en
        '
        Me.button_sprache_en.AutoEllipsis = True
        Me.button_sprache_en.BackColor = System.Drawing.Color.Transparent
        Me.button_sprache_en.BackgroundImage = My.Resources.Images.button_sprache_en
        Me.button_sprache_en.BackgroundImageMouseDown = My.Resources.Images.button_sprache_en_down
        Me.button_sprache_en.BackgroundImageMouseHover = My.Resources.Images.button_sprache_en
        Me.button_sprache_en.BackgroundImageMouseUp = My.Resources.Images.button_sprache_en
        Me.button_sprache_en.FlatAppearance.BorderSize = 0
        Me.button_sprache_en.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_en.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_en.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_en.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.button_sprache_en.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_sprache_en.ForeColor = System.Drawing.Color.Black
        Me.button_sprache_en.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_sprache_en.Location = New System.Drawing.Point(259, 11)
        Me.button_sprache_en.Margin = New System.Windows.Forms.Padding(0)
        Me.button_sprache_en.MyAutoSize = False
        Me.button_sprache_en.Name = "button_sprache_en"
        Me.button_sprache_en.Padding = New System.Windows.Forms.Padding(40, 0, 5, 0)
        Me.button_sprache_en.Size = New System.Drawing.Size(201, 35)
        Me.button_sprache_en.TabIndex = 3
        Me.button_sprache_en.TabStop = False
        Me.button_sprache_en.Tag = "en-GB"
        Me.button_sprache_en.Text = "English"
        Me.button_sprache_en.UseVisualStyleBackColor = True
        '
        'button_sprache_tr
        '
        Me.button_sprache_tr.AutoEllipsis = True
        Me.button_sprache_tr.BackColor = System.Drawing.Color.Transparent
        Me.button_sprache_tr.BackgroundImage = My.Resources.Images.button_sprache_tr
        Me.button_sprache_tr.BackgroundImageMouseDown = My.Resources.Images.button_sprache_tr_down
        Me.button_sprache_tr.BackgroundImageMouseHover = My.Resources.Images.button_sprache_tr
        Me.button_sprache_tr.BackgroundImageMouseUp = My.Resources.Images.button_sprache_tr
        Me.button_sprache_tr.FlatAppearance.BorderSize = 0
        Me.button_sprache_tr.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_tr.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_tr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_tr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.button_sprache_tr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_sprache_tr.ForeColor = System.Drawing.Color.Black
        Me.button_sprache_tr.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_sprache_tr.Location = New System.Drawing.Point(33, 295)
        Me.button_sprache_tr.Margin = New System.Windows.Forms.Padding(0)
        Me.button_sprache_tr.MyAutoSize = False
        Me.button_sprache_tr.Name = "button_sprache_tr"
        Me.button_sprache_tr.Padding = New System.Windows.Forms.Padding(40, 0, 5, 0)
        Me.button_sprache_tr.Size = New System.Drawing.Size(201, 35)
        Me.button_sprache_tr.TabIndex = 3
        Me.button_sprache_tr.TabStop = False
        Me.button_sprache_tr.Tag = "tr-TR"
        Me.button_sprache_tr.Text = "Türkçe"
        Me.button_sprache_tr.UseVisualStyleBackColor = True
        '
        'button_sprache_gr
        '
        Me.button_sprache_gr.AutoEllipsis = True
        Me.button_sprache_gr.BackColor = System.Drawing.Color.Transparent
        Me.button_sprache_gr.BackgroundImage = My.Resources.Images.button_sprache_gr
        Me.button_sprache_gr.BackgroundImageMouseDown = My.Resources.Images.button_sprache_gr_down
        Me.button_sprache_gr.BackgroundImageMouseHover = My.Resources.Images.button_sprache_gr
        Me.button_sprache_gr.BackgroundImageMouseUp = My.Resources.Images.button_sprache_gr
        Me.button_sprache_gr.FlatAppearance.BorderSize = 0
        Me.button_sprache_gr.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_gr.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_gr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_gr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.button_sprache_gr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_sprache_gr.ForeColor = System.Drawing.Color.Black
        Me.button_sprache_gr.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_sprache_gr.Location = New System.Drawing.Point(33, 246)
        Me.button_sprache_gr.Margin = New System.Windows.Forms.Padding(0)
        Me.button_sprache_gr.MyAutoSize = False
        Me.button_sprache_gr.Name = "button_sprache_gr"
        Me.button_sprache_gr.Padding = New System.Windows.Forms.Padding(40, 0, 5, 0)
        Me.button_sprache_gr.Size = New System.Drawing.Size(201, 35)
        Me.button_sprache_gr.TabIndex = 2
        Me.button_sprache_gr.TabStop = False
        Me.button_sprache_gr.Tag = "el-GR"
        Me.button_sprache_gr.Text = "Ελληνικά"
        Me.button_sprache_gr.UseVisualStyleBackColor = True
        '
        'button_sprache_de
        '
        Me.button_sprache_de.AutoEllipsis = True
        Me.button_sprache_de.BackColor = System.Drawing.Color.Transparent
        Me.button_sprache_de.BackgroundImage = My.Resources.Images.button_sprache_de
        Me.button_sprache_de.BackgroundImageMouseDown = My.Resources.Images.button_sprache_de_down
        Me.button_sprache_de.BackgroundImageMouseHover = My.Resources.Images.button_sprache_de
        Me.button_sprache_de.BackgroundImageMouseUp = My.Resources.Images.button_sprache_de
        Me.button_sprache_de.FlatAppearance.BorderSize = 0
        Me.button_sprache_de.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_de.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_de.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.button_sprache_de.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.button_sprache_de.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_sprache_de.ForeColor = System.Drawing.Color.Black
        Me.button_sprache_de.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_sprache_de.Location = New System.Drawing.Point(33, 11)
        Me.button_sprache_de.Margin = New System.Windows.Forms.Padding(0)
        Me.button_sprache_de.MyAutoSize = False
        Me.button_sprache_de.Name = "button_sprache_de"
        Me.button_sprache_de.Padding = New System.Windows.Forms.Padding(40, 0, 5, 0)
        Me.button_sprache_de.Size = New System.Drawing.Size(201, 35)
        Me.button_sprache_de.TabIndex = 2
        Me.button_sprache_de.TabStop = False
        Me.button_sprache_de.Tag = "de-DE"
        Me.button_sprache_de.Text = "Deutsch"
        Me.button_sprache_de.UseVisualStyleBackColor = True
        '
        'UserControl_Language_pc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Controls.Add(Me.button_sprache_ru)
        Me.Controls.Add(Me.button_sprache_se)
        Me.Controls.Add(Me.button_sprache_no)
        Me.Controls.Add(Me.button_sprache_fi)
        Me.Controls.Add(Me.button_sprache_ch)
        Me.Controls.Add(Me.button_sprache_es)
        Me.Controls.Add(Me.button_sprache_nl)
        Me.Controls.Add(Me.button_sprache_it)
        Me.Controls.Add(Me.button_sprache_fr)
        Me.Controls.Add(Me.button_sprache_en)
        Me.Controls.Add(Me.button_sprache_tr)
        Me.Controls.Add(Me.button_sprache_gr)
        Me.Controls.Add(Me.button_sprache_de)
        Me.DoubleBuffered = True
        Me.Name = "UserControl_Language_pc"
        Me.Size = New System.Drawing.Size(495, 351)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents button_sprache_de As MyButton
    Friend WithEvents button_sprache_tr As MyButton
    Friend WithEvents button_sprache_fr As MyButton
    Friend WithEvents button_sprache_nl As MyButton
    Friend WithEvents button_sprache_fi As MyButton
    Friend WithEvents button_sprache_se As MyButton
    Friend WithEvents button_sprache_en As MyButton
    Friend WithEvents button_sprache_it As MyButton
    Friend WithEvents button_sprache_es As MyButton
    Friend WithEvents button_sprache_ch As MyButton
    Friend WithEvents button_sprache_no As MyButton
    Friend WithEvents button_sprache_ru As MyButton
    Friend WithEvents button_sprache_gr As MyButton

End Class
