''' <summary>
''' Two enums give symbolic names to image files, and each member carries its file name in a
''' Description attribute. MyResources reads that text with GetDescription and uses it as the
''' resource name. MyResourcesImages members can become an assembly resource handle, raw bytes or a
''' resized image handle, while MyResourcesIcons members only become a handle through GetIcon.
''' Several members point at the same file, so a member is an alias rather than a distinct image.
''' Member values are implicit and follow declaration order, so inserting a member renumbers every
''' member after it.
''' </summary>
Public Enum MyResourcesImages
    ''' <summary>
    ''' The Description text is what gets looked up, so its spelling and extension decide which
    ''' image loads, not the member name. Renaming a member leaves the lookup alone, but editing the
    ''' text changes it.
    ''' </summary>
    <ComponentModel.[Description]("dados_sensiveis.png")> DadosSensiveis
    <ComponentModel.[Description]("CC.png")> cc
    <ComponentModel.[Description]("2_computers.gif")> two_computers
    ''' <summary>
    ''' AberturaInovarAlunos and ImgAlunos further down both name img_alunos.png, so either member
    ''' yields the same image.
    ''' </summary>
    <ComponentModel.[Description]("img_alunos.png")> AberturaInovarAlunos
    <ComponentModel.[Description]("tit_alunos.png")> TituloAplicacao
    <ComponentModel.[Description]("tit_inovar_diretor.png")> TituloAplicacaoInovarDiretor
    ''' <summary>
    ''' A .gif entry requested through GetImageAsByte with a size is re-encoded as JPEG when it
    ''' needs shrinking, because TryResizeImage keeps PNG and uses JPEG for everything else.
    ''' </summary>
    <ComponentModel.[Description]("ajax-loader.gif")> ajax_loader

    <ComponentModel.[Description]("BlueHeader.png")> BlueHeader
    <ComponentModel.[Description]("computador11.gif")> computador11
    ''' <summary>
    ''' degradeconzaGIF and degradeconzaJPG share a base name but name separate files, and the
    ''' suffix in the member name is the only thing telling them apart.
    ''' </summary>
    <ComponentModel.[Description]("degradeconza.gif")> degradeconzaGIF
    <ComponentModel.[Description]("degradeconza.jpg")> degradeconzaJPG
    <ComponentModel.[Description]("DiplNonoAno.png")> diplomaNonoAno
    <ComponentModel.[Description]("FotoX.jpg")> FotoX
    ''' <summary>
    ''' The four Msg entries use an upper-case .JPG extension, which GetHandle passes on exactly as
    ''' written.
    ''' </summary>
    <ComponentModel.[Description]("MsgCritical.JPG")> MsgCritical
    <ComponentModel.[Description]("MsgExclamation.JPG")> MsgExclamation
    <ComponentModel.[Description]("MsgInformation.JPG")> MsgInformation
    <ComponentModel.[Description]("MsgQuestion.JPG")> MsgQuestion
    <ComponentModel.[Description]("sem_foto.jpg")> sem_foto

    ''' <summary>
    ''' CertificadoBasicoAcores points at CertificadoAcores.png, without the Basico part that
    ''' DiplomaBasicoAcores keeps in its file name.
    ''' </summary>
    <ComponentModel.[Description]("CertificadoAcores.png")> CertificadoBasicoAcores
    <ComponentModel.[Description]("DiplomaBasicoAcores.png")> DiplomaBasicoAcores
    ''' <summary>
    ''' The secondary diploma has one member per file for Frente and Verso, so a caller needing both
    ''' sides loads each one separately.
    ''' </summary>
    <ComponentModel.[Description]("DiplomaSecundarioAcoresFrente.png")> DiplomaSecundarioAcoresFrente
    <ComponentModel.[Description]("DiplomaSecundarioAcoresVerso.png")> DiplomaSecundarioAcoresVerso

    ''' <summary>
    ''' LogoHeader names tit_inovar_alunos.png, not logo_inovar.png; logoInovar on the next line is
    ''' the member for that file.
    ''' </summary>
    <ComponentModel.[Description]("tit_inovar_alunos.png")> LogoHeader
    <ComponentModel.[Description]("logo_inovar.png")> logoInovar
    <ComponentModel.[Description]("img_alunos.png")> ImgAlunos
    <ComponentModel.[Description]("foto_aplicacao.png")> FotoUser
    <ComponentModel.[Description]("white.jpg")> white

    ''' <summary>
    ''' TxtLoginBack and TxtSenhaBack are the last image members, so entries appended after them
    ''' take new values without shifting existing ones.
    ''' </summary>
    <ComponentModel.[Description]("txtLoginBack.png")> TxtLoginBack
    <ComponentModel.[Description]("txtSenhaBack.png")> TxtSenhaBack

End Enum

''' <summary>
''' Icons are reachable only as assembly resource handles through MyResources.GetIcon, because no
''' byte or resizing accessor takes this enum. An icon needed as bytes has to be listed in
''' MyResourcesImages as well.
''' </summary>
Public Enum MyResourcesIcons
    <ComponentModel.[Description]("guardarAnimadoSoFundo.gif")> GuardarAnimadoSoFundo
    <ComponentModel.[Description]("estrelaAmarela.png")> EstrelaAmarela
    <ComponentModel.[Description]("expand_arrows2.png")> SetasExpandir
    <ComponentModel.[Description]("doc_check.png")> DocumentCheck
    <ComponentModel.[Description]("message_orange.png")> msgOrange
    <ComponentModel.[Description]("message_red.png")> msgRed
    <ComponentModel.[Description]("message_green.png")> msgGreen
    <ComponentModel.[Description]("message_gray.png")> msgGray
    ''' <summary>
    ''' alertAnimado uses alert.gif, while alert further down uses alert.png, so the two members
    ''' load different files despite the shared base name.
    ''' </summary>
    <ComponentModel.[Description]("alert.gif")> alertAnimado
    <ComponentModel.[Description]("youtube.png")> youtube
    <ComponentModel.[Description]("arrowdown.gif")> arrowdown
    <ComponentModel.[Description]("arrowup.gif")> arrowup
    <ComponentModel.[Description]("arrowside.gif")> arrowside
    <ComponentModel.[Description]("arrowsideleft.gif")> arrowsideleft
    <ComponentModel.[Description]("calendar_delete.png")> calendar_delete
    <ComponentModel.[Description]("calendar_edit.png")> calendar_edit
    <ComponentModel.[Description]("calendario.png")> calendario
    <ComponentModel.[Description]("information.png")> information
    <ComponentModel.[Description]("plus.gif")> plus
    <ComponentModel.[Description]("printer.png")> printer
    <ComponentModel.[Description]("save-icon.png")> saveicon
    <ComponentModel.[Description]("setaParaBaixo.png")> setaParaBaixo
    <ComponentModel.[Description]("setaParaCima.png")> setaParaCima
    <ComponentModel.[Description]("Settings-icon.png")> Settingsicon
    <ComponentModel.[Description]("Update.png")> Update
    <ComponentModel.[Description]("disk.png")> Disk
    <ComponentModel.[Description]("disk_multiple.png")> disk_multiple
    <ComponentModel.[Description]("from.png")> from
    ''' <summary>
    ''' The brackets are needed because To is a reserved word in Visual Basic.
    ''' </summary>
    <ComponentModel.[Description]("to.png")> [to]
    ''' <summary>
    ''' Inovar is the only entry in this enum that points at an .ico file; the rest name PNG, GIF or
    ''' JPG files.
    ''' </summary>
    <ComponentModel.[Description]("faviconInovar.ico")> Inovar
    <ComponentModel.[Description]("add2.png")> add
    ''' <summary>
    ''' delete and ApagarOficio both name trash.png, whereas Erro names delete.png, so the member
    ''' called delete does not load delete.png.
    ''' </summary>
    <ComponentModel.[Description]("trash.png")> delete
    <ComponentModel.[Description]("bt_delete_Azul.png")> ApagarFundoAzul
    <ComponentModel.[Description]("delete_disabled.png")> deleteDisabled
    <ComponentModel.[Description]("config.png")> config
    <ComponentModel.[Description]("edit.png")> edit
    <ComponentModel.[Description]("migrate.png")> migrate
    <ComponentModel.[Description]("attach.png")> attach
    <ComponentModel.[Description]("save-icon-red.png")> saveiconRed
    <ComponentModel.[Description]("savemini.png")> savemini
    <ComponentModel.[Description]("Excel-icon32.png")> excelIcon
    ''' <summary>
    ''' The Oficio members down to RecuperarOficio mostly have their own files, but ApagarOficio
    ''' shares trash.png with delete, so replacing that file changes both.
    ''' </summary>
    <ComponentModel.[Description]("guardar.png")> GuardarOficio
    <ComponentModel.[Description]("adicionar.png")> AdicionarOficio
    <ComponentModel.[Description]("trash.png")> ApagarOficio
    <ComponentModel.[Description]("imprimir.png")> ImprimirOficio
    <ComponentModel.[Description]("lista.png")> DuplicarOficio
    <ComponentModel.[Description]("previsualizar1.png")> PreVisualizarOficio
    <ComponentModel.[Description]("botao_visualizar_oficios_arquivados.png")> RecuperarOficio
    <ComponentModel.[Description]("bt_entrar.png")> BotaoEntrada
    <ComponentModel.[Description]("lapis.png")> lapis
    <ComponentModel.[Description]("bt_enviar.png")> Enviar
    <ComponentModel.[Description]("bt_add_image.png")> AdicionarImagem
    <ComponentModel.[Description]("bt_ativar.png")> Ativar
    <ComponentModel.[Description]("bt_previsualizar.png")> PreVisualizar
    <ComponentModel.[Description]("botao_arquivar.png")> ArquivarOficio
    <ComponentModel.[Description]("pesquisar.png")> Pesquisar
    <ComponentModel.[Description]("botao_exportar_dados.png")> ExportarDados
    <ComponentModel.[Description]("agendarReuniao.png")> AgendarReuniao
    ''' <summary>
    ''' GuardarGrande and GuardarPequeno each pair an Inativo member naming a .png with an Animado
    ''' member naming a .gif. GuardarAnimadoSoFundo and GuardarPequenoCor are separate entries
    ''' elsewhere in the enum.
    ''' </summary>
    <ComponentModel.[Description]("guardarGrandeInativo.png")> GuardarGrandeInativo
    <ComponentModel.[Description]("guardarGrandeAnimado.gif")> GuardarGrandeAnimado
    <ComponentModel.[Description]("guardarPequenoAnimado.gif")> GuardarPequenoAnimado
    <ComponentModel.[Description]("GuardarPequenoInativo.png")> GuardarPequenoInativo
    <ComponentModel.[Description]("bt_exportar_sige.png")> ExportarSige
    <ComponentModel.[Description]("bt_imprimir2.png")> Impressora
    <ComponentModel.[Description]("Visualizar.jpg")> OlhoVisualizar
    <ComponentModel.[Description]("lupa_menos.png")> LupaMenosDetalhes
    <ComponentModel.[Description]("lupa_mais.png")> LupaMaisDetalhes
    <ComponentModel.[Description]("configurar.png")> Configurar
    <ComponentModel.[Description]("atualizar_misi.png")> AtualizaMisi
    <ComponentModel.[Description]("atualizar_sige.png")> AtualizaSige
    <ComponentModel.[Description]("atualizar_sige_aluno.png")> AtualizaSigeAluno
    <ComponentModel.[Description]("refresh.png")> Refrescar
    <ComponentModel.[Description]("bt_eliminar.png")> EliminarFlat
    <ComponentModel.[Description]("manual.png")> Manual
    <ComponentModel.[Description]("icon_manual_pq.png")> IconManualPequeno
    <ComponentModel.[Description]("btflat_eliminar_ativo.png")> EliminarIconFlat
    <ComponentModel.[Description]("btflat_eliminar_inativo.png")> EliminarIconFlatInativo
    <ComponentModel.[Description]("copy.png")> Copiar
    <ComponentModel.[Description]("alert.png")> alert
    <ComponentModel.[Description]("delete.png")> Erro
    <ComponentModel.[Description]("okVerde.png")> okVerde
    <ComponentModel.[Description]("search-icon.png")> LupaProcurar
    <ComponentModel.[Description]("bt_limpar.png")> LimparInformacao
    <ComponentModel.[Description]("zip_512.jpg")> Zip
    <ComponentModel.[Description]("change_password.png")> GenPassword
    ''' <summary>
    ''' Each Letra member maps to its own bt_ file, with some variations. LetraIFundoAzul and
    ''' LetraPFundoAzul add _Azul variants, and LetraCT uses bt_ct_trans.png. LetraOk, LetraSim and
    ''' LetraNao do not follow the bt_ pattern.
    ''' </summary>
    <ComponentModel.[Description]("bt_interrogacao.png")> Letrainterrogacao
    <ComponentModel.[Description]("bt_a.png")> LetraA
    <ComponentModel.[Description]("bt_c.png")> LetraC
    <ComponentModel.[Description]("bt_d.png")> LetraD
    <ComponentModel.[Description]("bt_e.png")> LetraE
    <ComponentModel.[Description]("bt_f.png")> LetraF
    <ComponentModel.[Description]("bt_h.png")> LetraH
    <ComponentModel.[Description]("bt_i.png")> LetraI
    <ComponentModel.[Description]("bt_i_Azul.png")> LetraIFundoAzul
    <ComponentModel.[Description]("bt_m.png")> LetraM
    <ComponentModel.[Description]("bt_n.png")> LetraN
    <ComponentModel.[Description]("bt_p.png")> LetraP
    <ComponentModel.[Description]("bt_p_Azul.png")> LetraPFundoAzul
    <ComponentModel.[Description]("bt_r.png")> LetraR
    <ComponentModel.[Description]("bt_s.png")> LetraS
    <ComponentModel.[Description]("bt_t.png")> LetraT
    <ComponentModel.[Description]("bt_j.png")> LetraJ
    <ComponentModel.[Description]("bt_ct_trans.png")> LetraCT
    <ComponentModel.[Description]("bt_v.png")> LetraV
    <ComponentModel.[Description]("bt_w.png")> LetraW
    <ComponentModel.[Description]("bt_ea.png")> LetraEA
    <ComponentModel.[Description]("ok.png")> LetraOk
    <ComponentModel.[Description]("sim.png")> LetraSim
    <ComponentModel.[Description]("nao.png")> LetraNao
    ''' <summary>
    ''' Each Bola colour appears twice, once with a plain file and once with a _noborder file, so
    ''' pick the member by the file wanted.
    ''' </summary>
    <ComponentModel.[Description]("bola_amarela.png")> BolaAmarela
    <ComponentModel.[Description]("bola_verde.png")> BolaVerde
    <ComponentModel.[Description]("bola_vermelha.png")> BolaVermelha
    <ComponentModel.[Description]("bola_amarela_noborder.png")> BolaAmarelaNoBorder
    <ComponentModel.[Description]("bola_verde_noborder.png")> BolaVerdeNoBorder
    <ComponentModel.[Description]("bola_vermelha_noborder.png")> BolaVermelhaNoBorder
    <ComponentModel.[Description]("btndetalhes.png")> BtnDetalhes
    <ComponentModel.[Description]("CEdu_Ativo.png")> CEdu_Ativo
    <ComponentModel.[Description]("CEdu_Bloqueado.png")> CEdu_Bloqueado
    <ComponentModel.[Description]("CEdu_Submetido.png")> CEdu_Submetido
    <ComponentModel.[Description]("historico.png")> Historico
    ''' <summary>
    ''' EMailError names email_error.gif and EMailWarning names email_error.png, so these two
    ''' members differ only by extension.
    ''' </summary>
    <ComponentModel.[Description]("email.png")> EMail
    <ComponentModel.[Description]("email_add.png")> EMailAdd
    <ComponentModel.[Description]("email_delete.png")> EMailDelete
    <ComponentModel.[Description]("email_error.gif")> EMailError
    <ComponentModel.[Description]("email_open.png")> EMailOpen
    <ComponentModel.[Description]("email_error.png")> EMailWarning
    <ComponentModel.[Description]("group_add.png")> GrupoAdd
    <ComponentModel.[Description]("group_delete.png")> GrupoDelete
    <ComponentModel.[Description]("destinatario_add.png")> DestinatarioAdd
    <ComponentModel.[Description]("destinatario_delete.png")> DestinatarioDelete
    ''' <summary>
    ''' The Down and Up pairs differ only by file suffix: no suffix for FundoBranco, 2 for
    ''' FundoCinza and 3 for FundoPreto.
    ''' </summary>
    <ComponentModel.[Description]("down.png")> DownFundoBranco
    <ComponentModel.[Description]("up.png")> UpFundoBranco
    <ComponentModel.[Description]("down2.png")> DownFundoCinza
    <ComponentModel.[Description]("up2.png")> UpFundoCinza
    <ComponentModel.[Description]("down3.png")> DownFundoPreto
    <ComponentModel.[Description]("up3.png")> UpFundoPreto
    <ComponentModel.[Description]("sair.png")> Sair
    <ComponentModel.[Description]("dashboard.png")> Dashboard
    ''' <summary>
    ''' AvatarUserSmall names its own avatar_20x20.png file rather than a resized AvatarUser, since
    ''' GetIcon does no resizing.
    ''' </summary>
    <ComponentModel.[Description]("avatar.png")> AvatarUser
    <ComponentModel.[Description]("avatar_20x20.png")> AvatarUserSmall
    <ComponentModel.[Description]("helper.png")> Helper
    <ComponentModel.[Description]("GuardarPequenoCor.png")> GuardarPequenoCor
    <ComponentModel.[Description]("pdf.png")> pdf
    <ComponentModel.[Description]("excel.png")> excel
    <ComponentModel.[Description]("inovar-professor.png")> InovarProfessor
    <ComponentModel.[Description]("left.png")> left
    <ComponentModel.[Description]("right.png")> right
    <ComponentModel.[Description]("calender.png")> calender
    <ComponentModel.[Description]("whitedown.png")> whitedown
    <ComponentModel.[Description]("locked.png")> locked
    <ComponentModel.[Description]("unlocked.png")> unlocked
    ''' <summary>
    ''' seta_baixo and seta_cima name files distinct from setaParaBaixo.png and setaParaCima.png
    ''' listed earlier.
    ''' </summary>
    <ComponentModel.[Description]("seta_baixo.png")> seta_baixo
    <ComponentModel.[Description]("seta_cima.png")> seta_cima
    <ComponentModel.[Description]("bt_maiscenas.png")> bt_maiscenas
    ''' <summary>
    ''' The file name contains a hyphen, which a Visual Basic identifier cannot hold, so the member
    ''' name is spelled differently.
    ''' </summary>
    <ComponentModel.[Description]("bt_e-dadospessoais.png")> bt_e_rgpd
    <ComponentModel.[Description]("PostItLinhas.png")> postit_linhas
    <ComponentModel.[Description]("PostItEditar.png")> postit_editar
    ''' <summary>
    ''' The at group has four members. at_green_light and at_red_light name the _claro files, and
    ''' there is no plain red entry.
    ''' </summary>
    <ComponentModel.[Description]("at.png")> at
    <ComponentModel.[Description]("at_verde.png")> at_green
    <ComponentModel.[Description]("at_verde_claro.png")> at_green_light
    <ComponentModel.[Description]("at_vermelho_claro.png")> at_red_light
End Enum
