-- MariaDB schema of the gestioncacoa database: one table per entity set of the model, with its
-- keys and foreign keys, and the two views. Run it on an empty database.

CREATE TABLE `accesoherramienta` (
  `idcodigo` INT NOT NULL AUTO_INCREMENT,
  `Contrasena` LONGTEXT NOT NULL,
  `FechaCreacion` DATETIME NOT NULL,
  `FechaUltimoAcceso` DATETIME NOT NULL,
  PRIMARY KEY (`idcodigo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `accesosweb` (
  `idAccesoWeb` INT NOT NULL AUTO_INCREMENT,
  `Certificado` LONGBLOB,
  `DocumentoIdentidad` LONGTEXT,
  `RazonSocial` LONGTEXT,
  PRIMARY KEY (`idAccesoWeb`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `autorizacionesgrupos` (
  `idAutorizacionGrupo` INT NOT NULL AUTO_INCREMENT,
  `idGrupo` INT NOT NULL,
  PRIMARY KEY (`idAutorizacionGrupo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `autorizacionesusuarios` (
  `idAutorizacionUsuario` INT NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (`idAutorizacionUsuario`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `bloqueos` (
  `idBloqueo` INT NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (`idBloqueo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `certificados` (
  `idCertificado` INT NOT NULL AUTO_INCREMENT,
  `idPersona` INT NOT NULL,
  PRIMARY KEY (`idCertificado`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `codigospostales` (
  `CodigoPostal` VARCHAR(50) NOT NULL,
  `CodigoMunicipio` VARCHAR(50),
  PRIMARY KEY (`CodigoPostal`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `coeficientescalculocostes` (
  `idCoeficienteCalculoCostes` INT NOT NULL AUTO_INCREMENT,
  `idCoeficiente` INT,
  PRIMARY KEY (`idCoeficienteCalculoCostes`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `comarcas` (
  `CodigoComarca` VARCHAR(50) NOT NULL,
  PRIMARY KEY (`CodigoComarca`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `comentarios` (
  `idComentario` INT NOT NULL AUTO_INCREMENT,
  `codigo` LONGTEXT NOT NULL,
  `texto` LONGTEXT NOT NULL,
  `simplificada` TINYINT(1) NOT NULL,
  PRIMARY KEY (`idComentario`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `componentesentidades` (
  `idComponente` INT NOT NULL AUTO_INCREMENT,
  `DepartamentoOPersona` LONGTEXT,
  `idEntidad` INT,
  `CorreoElectronico` LONGTEXT,
  `Telefono` LONGTEXT,
  `FechaBaja` DATETIME,
  PRIMARY KEY (`idComponente`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `correos` (
  `idCorreo` INT NOT NULL AUTO_INCREMENT,
  `idcuenta` INT,
  `Remitente` LONGTEXT,
  `Destinatario` LONGTEXT,
  `DireccionRespuesta` LONGTEXT,
  `Asunto` LONGTEXT NOT NULL,
  `Cuerpo` LONGTEXT,
  `idFicheroAdjunto` INT,
  `FechaCreacion` DATETIME NOT NULL,
  `FechaEnvio` DATETIME,
  `FechaUltimoIntento` DATETIME,
  `FechaAnulacion` DATETIME,
  `FechaAvisoError` DATETIME,
  `Copia` LONGTEXT,
  `CopiaOculta` LONGTEXT,
  `MensajeError` LONGTEXT,
  `RutaFichero` LONGTEXT,
  `Tipo` LONGTEXT,
  `idAplicacion` INT,
  PRIMARY KEY (`idCorreo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `cuentascorreo` (
  `idCuenta` INT NOT NULL AUTO_INCREMENT,
  `Codigo` LONGTEXT,
  `ServidorSMTP` LONGTEXT,
  `Remitente` LONGTEXT,
  `CuentaCorreo` LONGTEXT,
  `Password` LONGTEXT,
  `Puerto` INT,
  `SSL` TINYINT(1) NOT NULL,
  PRIMARY KEY (`idCuenta`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `destinatariosregent` (
  `idDestinatario` INT NOT NULL AUTO_INCREMENT,
  `idPersona` INT NOT NULL,
  `CorreoElectronico` LONGTEXT NOT NULL,
  `idRegistroEntrada` INT NOT NULL,
  `idCorreo` INT,
  `FechaVisto` DATETIME,
  PRIMARY KEY (`idDestinatario`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `destinatariosregistrosalida` (
  `idDestinatario` INT NOT NULL AUTO_INCREMENT,
  `idComunicante` INT NOT NULL,
  `idRegistroSalida` INT NOT NULL,
  `idDepartamentoOPersona` INT,
  PRIMARY KEY (`idDestinatario`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `destinatariostiporegent` (
  `idDestinatario` INT NOT NULL AUTO_INCREMENT,
  `idPersona` INT NOT NULL,
  `idTipoRegistroEntrada` INT NOT NULL,
  PRIMARY KEY (`idDestinatario`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `destinatariostiposregistrosalida` (
  `idDestinatarioTipo` INT NOT NULL AUTO_INCREMENT,
  `idComunicante` INT NOT NULL,
  `idTipoRegistroSalida` INT NOT NULL,
  `idDepartamentoOPersona` INT,
  PRIMARY KEY (`idDestinatarioTipo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `entidades` (
  `idEntidad` INT NOT NULL AUTO_INCREMENT,
  `CIF` LONGTEXT,
  `RazonSocial` LONGTEXT,
  `idTipoDomicilio` INT,
  `Domicilio` LONGTEXT,
  `CodigoPostal` LONGTEXT,
  `Provincia` LONGTEXT,
  `Poblacion` LONGTEXT,
  `Nacion` LONGTEXT,
  `Titulacion` LONGTEXT,
  `Telefono1` LONGTEXT,
  `Telefono2` LONGTEXT,
  `FAX` LONGTEXT,
  `Email` LONGTEXT,
  `Representante` LONGTEXT,
  `CIFRepresentante` LONGTEXT,
  `RepresentanteComo` LONGTEXT,
  `FechaBaja` DATETIME,
  PRIMARY KEY (`idEntidad`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `enumeraciones` (
  `idEnumeracion` INT NOT NULL AUTO_INCREMENT,
  `idGrupoEnumeracion` INT,
  `Codigo` LONGTEXT NOT NULL,
  `Descripcion` LONGTEXT NOT NULL,
  `ValorAlfabetico1` LONGTEXT,
  `ValorAlfabetico2` LONGTEXT,
  `ValorNumerico1` DOUBLE,
  `ValorNumerico2` DOUBLE,
  `ValorAlfabetico3` LONGTEXT,
  `ValorAlfabetico4` LONGTEXT,
  `ValorAlfabeticoLargo` LONGTEXT,
  `Fecha1` DATETIME,
  `Fecha2` DATETIME,
  `Orden` INT,
  `Oculto` TINYINT(1) NOT NULL,
  PRIMARY KEY (`idEnumeracion`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `estadisticas` (
  `idEstadisticas` INT NOT NULL AUTO_INCREMENT,
  `idSimulacion` DOUBLE NOT NULL,
  `CosteHPProduccion` DOUBLE NOT NULL,
  `TasaCostesIndirectos` DOUBLE NOT NULL,
  `TasaCostesVariable` DOUBLE NOT NULL,
  `CosteHP` DOUBLE NOT NULL,
  `CosteBruto` DOUBLE NOT NULL,
  `CosteFasesEstPrevio` DOUBLE NOT NULL,
  `CosteFasesPBasico` DOUBLE NOT NULL,
  `CosteFasesPEjecucion` DOUBLE NOT NULL,
  `CosteFasesDireccion` DOUBLE NOT NULL,
  `CostesLiquidacion` DOUBLE NOT NULL,
  `CosteBrutoEstPrevio` DOUBLE NOT NULL,
  `CosteBrutoPBasico` DOUBLE NOT NULL,
  `CosteBrutoPEjecucion` DOUBLE NOT NULL,
  `CosteBrutoDireccion` DOUBLE NOT NULL,
  `CosteBrutoLiquidacion` DOUBLE NOT NULL,
  `CosteBrutoAcuEstPrevio` DOUBLE NOT NULL,
  `CosteBrutoAcuPBasico` DOUBLE NOT NULL,
  `CosteBrutoAcuPEjecucion` DOUBLE NOT NULL,
  `CosteBrutoAcuDireccion` DOUBLE NOT NULL,
  `CosteBrutoAcuLiquidacion` DOUBLE NOT NULL,
  `CostesEncargo` DOUBLE NOT NULL,
  `BeneficioEncargo` DOUBLE NOT NULL,
  `PrecioTotalEncargo` DOUBLE NOT NULL,
  `simplificada` TINYINT(1) NOT NULL,
  `HorasTotales` DOUBLE NOT NULL,
  `CosteTotal` DOUBLE NOT NULL,
  `CosteEncargo` DOUBLE NOT NULL,
  `Proyecto` DOUBLE NOT NULL,
  `Direccion` DOUBLE NOT NULL,
  `BaseLic` DOUBLE NOT NULL,
  PRIMARY KEY (`idEstadisticas`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `estadisticascargatrabajo` (
  `idestadisticascargatrabajo` INT NOT NULL AUTO_INCREMENT,
  `idEstadisticas` INT NOT NULL,
  `Codigo` LONGTEXT NOT NULL,
  `FormulaA` DOUBLE NOT NULL,
  `FormulaB` DOUBLE NOT NULL,
  `FormulaC` DOUBLE NOT NULL,
  `Limite` DOUBLE NOT NULL,
  `ValorMaximo` DOUBLE NOT NULL,
  `simplificada` TINYINT(1) NOT NULL,
  `superficie` DOUBLE NOT NULL,
  `indice` DOUBLE NOT NULL,
  `hpUsos` DOUBLE NOT NULL,
  PRIMARY KEY (`idestadisticascargatrabajo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `ficheros` (
  `idFichero` INT NOT NULL AUTO_INCREMENT,
  `Descripcion` LONGTEXT,
  `FechaCreacion` DATETIME,
  `idTipo` INT,
  `Observaciones` LONGTEXT,
  `Fichero` LONGBLOB,
  `NombreFichero` LONGTEXT,
  `Codigo` LONGTEXT,
  PRIMARY KEY (`idFichero`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `ficherosconfiguracion` (
  `idFicheroConfiguracion` INT NOT NULL AUTO_INCREMENT,
  `idUsuario` INT,
  `Codigo` LONGTEXT,
  `Configuracion` LONGBLOB,
  `Descripcion` LONGTEXT,
  `Tipo` LONGTEXT,
  PRIMARY KEY (`idFicheroConfiguracion`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `firmantesregistro` (
  `idFirmante` INT NOT NULL AUTO_INCREMENT,
  `Cargo` LONGTEXT NOT NULL,
  `LocalizacionFirma` LONGTEXT NOT NULL,
  `ContactoFirma` LONGTEXT NOT NULL,
  `idCuentaCorreo` INT,
  `FechaBaja` DATETIME,
  `idPersona` INT NOT NULL,
  PRIMARY KEY (`idFirmante`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `gruposenumeraciones` (
  `idGrupoEnumeracion` INT NOT NULL AUTO_INCREMENT,
  `Grupo` LONGTEXT NOT NULL,
  `Descripcion` LONGTEXT,
  `Oculto` TINYINT(1),
  PRIMARY KEY (`idGrupoEnumeracion`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `gruposmenus` (
  `idGruposMenus` INT NOT NULL AUTO_INCREMENT,
  `Descripcion` LONGTEXT,
  PRIMARY KEY (`idGruposMenus`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `gruposusuarios` (
  `idGrupo` INT NOT NULL AUTO_INCREMENT,
  `Descripcion` LONGTEXT,
  `idGrupoMenu` INT,
  PRIMARY KEY (`idGrupo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `logs` (
  `idLog` INT NOT NULL AUTO_INCREMENT,
  `Tabla` LONGTEXT,
  `Aplicacion` LONGTEXT NOT NULL,
  `id` INT NOT NULL,
  `Usuario` LONGTEXT,
  `ip` LONGTEXT,
  `FechaHora` DATETIME,
  `LogXML` LONGTEXT,
  `idConexion` INT,
  `idTimeStamp` DOUBLE,
  `Tipo` LONGTEXT,
  `idRelacionado` INT,
  PRIMARY KEY (`idLog`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `menus` (
  `idMenus` INT NOT NULL AUTO_INCREMENT,
  `Texto` LONGTEXT,
  `Ayuda` LONGTEXT,
  `Accion` LONGTEXT,
  `Orden` INT,
  `idMenuPadre` INT,
  `idGrupoMenu` INT,
  `MostrarEnPanel` TINYINT(1),
  `idPermiso` INT,
  `Desplegado` TINYINT(1) NOT NULL,
  PRIMARY KEY (`idMenus`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `municipios` (
  `CodigoMunicipio` VARCHAR(50) NOT NULL,
  `CodigoComarca` VARCHAR(50),
  `CodigoProvincia` VARCHAR(50),
  `Nombre` LONGTEXT,
  `DC` LONGTEXT,
  PRIMARY KEY (`CodigoMunicipio`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `new_table` (
  `idnew_table` INT NOT NULL AUTO_INCREMENT,
  `new_tablecol` LONGTEXT,
  PRIMARY KEY (`idnew_table`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `organos` (
  `idOrgano` INT NOT NULL AUTO_INCREMENT,
  `Nombre` LONGTEXT,
  `FechaAlta` DATETIME,
  `FechaBaja` DATETIME,
  `Codigo` LONGTEXT NOT NULL,
  `idCuentaCorreo` INT NOT NULL,
  `PrefijoRegistro` LONGTEXT,
  `FechaInicioRegistro` DATETIME,
  `idFirmanteRegistroEntrada` INT NOT NULL,
  PRIMARY KEY (`idOrgano`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `palabrasenpdf` (
  `idPalabra` INT NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (`idPalabra`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `permisos` (
  `idPermiso` INT NOT NULL AUTO_INCREMENT,
  `idTipo` INT,
  PRIMARY KEY (`idPermiso`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `personas` (
  `idPersona` INT NOT NULL AUTO_INCREMENT,
  `DocumentoIdentidad` LONGTEXT NOT NULL,
  `Apellidos` LONGTEXT,
  `Nombre` LONGTEXT,
  `CorreoElectronico` LONGTEXT,
  `Telefono` LONGTEXT,
  `FechaAlta` DATETIME,
  `FechaBaja` DATETIME,
  `idUsuario` INT,
  `ReceptorRegistroEntrada` TINYINT(1) NOT NULL,
  `ReceptorHabitualRegistroEntrada` TINYINT(1) NOT NULL,
  `idOrgano` INT NOT NULL,
  PRIMARY KEY (`idPersona`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `planescalculocostes` (
  `idPlanCalculoCostes` INT NOT NULL AUTO_INCREMENT,
  `idPlan` INT,
  `idTipo` INT,
  PRIMARY KEY (`idPlanCalculoCostes`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `plantillas` (
  `idPlantilla` INT NOT NULL AUTO_INCREMENT,
  `Codigo` LONGTEXT NOT NULL,
  `idFichero` INT NOT NULL,
  `idGrupo` INT,
  `idTipo` INT,
  PRIMARY KEY (`idPlantilla`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `provincias` (
  `CodigoProvincia` VARCHAR(50) NOT NULL,
  PRIMARY KEY (`CodigoProvincia`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `registroentrada` (
  `idRegistroEntrada` INT NOT NULL AUTO_INCREMENT,
  `NumeroRegistro` LONGTEXT,
  `Contenido` LONGTEXT,
  `idOrgano` INT NOT NULL,
  `idTipoRegistroEntrada` INT,
  `idUsuarioRegistro` INT,
  `idUsuarioModificador` INT,
  PRIMARY KEY (`idRegistroEntrada`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `registrosalida` (
  `idRegistroSalida` INT NOT NULL AUTO_INCREMENT,
  `NumeroRegistro` LONGTEXT,
  `FechaRegistro` DATETIME,
  `FechaDocumento` DATETIME NOT NULL,
  `Ubicacion` LONGTEXT,
  `Contenido` LONGTEXT,
  `SHA256FicheroPendienteFirma` LONGTEXT,
  `SHA256RegistroAnterior` LONGTEXT,
  `idRegistroAnterior` INT,
  `idUsuarioRegistro` INT,
  `idUsuarioModificador` INT,
  `ipUsuarioRegistro` LONGTEXT,
  `ipUsuarioModificador` LONGTEXT,
  `FechaUltimaModificacion` DATETIME,
  `FechaAnulacion` DATETIME,
  `idRegistroCorregido` INT,
  `idRegistroAlQueAnula` INT,
  `ErrorEnRegistro` LONGTEXT,
  `FechaError` DATETIME,
  `idCorreo` INT,
  `FechaPreparacion` DATETIME,
  `FechaValidacion` DATETIME,
  `FechaCreacion` DATETIME NOT NULL,
  `idTipoRegistroSalida` INT,
  `idOrgano` INT NOT NULL,
  `DepartamentoOPersona` LONGTEXT,
  `NombreFichero` LONGTEXT,
  `PosicionSello` INT,
  `IncluirCodigoVerificacion` TINYINT(1),
  `FechaProcesoPalabras` DATETIME,
  `RequiereAcuseReciboConCert` TINYINT(1) NOT NULL,
  `idFicheroAcuseRecibo` INT,
  `idAccesoWeb` INT,
  `FechaDescarga` DATETIME,
  `idCorreoAvisoNoDescarga` INT,
  `idJustificanteNoDescarga` INT,
  PRIMARY KEY (`idRegistroSalida`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `remitentesregistroentrada` (
  `idRemitente` INT NOT NULL AUTO_INCREMENT,
  `idRegistroEntrada` INT NOT NULL,
  `idComunicante` INT NOT NULL,
  `idDepartamentoOPersona` INT,
  `idCorreo` INT,
  `Telefono` LONGTEXT,
  `Email` LONGTEXT,
  PRIMARY KEY (`idRemitente`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `remitentestiposregistroentrada` (
  `idRemitenteTipo` INT NOT NULL AUTO_INCREMENT,
  `idTipoRegistroEntrada` INT NOT NULL,
  `idComunicante` INT NOT NULL,
  `idDepartamentoOPersona` INT,
  PRIMARY KEY (`idRemitenteTipo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `sesiones` (
  `idSesion` INT NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (`idSesion`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `simulaciones` (
  `idSimulaciones` INT NOT NULL AUTO_INCREMENT,
  `idCodigo` INT NOT NULL,
  `Descripcion` LONGTEXT NOT NULL,
  `idTipo` INT NOT NULL,
  `idFicheroXML` INT NOT NULL,
  `FechaCreacion` DATETIME NOT NULL,
  `FechaModificacion` DATETIME,
  `Ocultar` TINYINT NOT NULL,
  `Total` DOUBLE,
  `CosteHPTrabajador` DOUBLE,
  PRIMARY KEY (`idSimulaciones`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `simulacionescoeficientescalculocostes` (
  `idSimulacionCoeficiente` INT NOT NULL AUTO_INCREMENT,
  `idSimulacion` INT NOT NULL,
  PRIMARY KEY (`idSimulacionCoeficiente`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `tiposregistroentrada` (
  `idTipoRegistroEntrada` INT NOT NULL AUTO_INCREMENT,
  `Ubicacion` LONGTEXT,
  `Contenido` LONGTEXT,
  `Descripcion` LONGTEXT NOT NULL,
  `FechaAlta` DATETIME NOT NULL,
  `FechaBaja` DATETIME,
  `idOrgano` INT,
  `DepartamentoOPersona` LONGTEXT,
  PRIMARY KEY (`idTipoRegistroEntrada`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `tiposregistrosalida` (
  `idTipoRegistroSalida` INT NOT NULL AUTO_INCREMENT,
  `idOrgano` INT,
  PRIMARY KEY (`idTipoRegistroSalida`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `usuarios` (
  `idUsuario` INT NOT NULL AUTO_INCREMENT,
  `Usuario` LONGTEXT NOT NULL,
  `Nombre` LONGTEXT,
  `idGrupo` INT,
  `SHA1Passwd` LONGTEXT,
  `FechaBaja` DATETIME,
  `idTema` INT,
  PRIMARY KEY (`idUsuario`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `validadoresregistrosalida` (
  `idValidador` INT NOT NULL AUTO_INCREMENT,
  `idRegistroSalida` INT NOT NULL,
  `idFirmante` INT NOT NULL,
  `idCorreo` INT,
  PRIMARY KEY (`idValidador`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `validadorestiposregistrosalida` (
  `idValidadorTipo` INT NOT NULL AUTO_INCREMENT,
  `idTipoRegistroSalida` INT NOT NULL,
  `idFirmante` INT NOT NULL,
  `FechaValidacion` DATETIME,
  PRIMARY KEY (`idValidadorTipo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

ALTER TABLE `destinatariosregent` ADD CONSTRAINT `FK_Destinatariosregent_correos` FOREIGN KEY (`idCorreo`) REFERENCES `correos` (`idCorreo`);
ALTER TABLE `destinatariostiporegent` ADD CONSTRAINT `FK_Destinatariostiporegent_personas` FOREIGN KEY (`idPersona`) REFERENCES `personas` (`idPersona`);
ALTER TABLE `destinatariostiporegent` ADD CONSTRAINT `FK_Destinatariostiporegent_tiposregistroentrada` FOREIGN KEY (`idTipoRegistroEntrada`) REFERENCES `tiposregistroentrada` (`idTipoRegistroEntrada`);
ALTER TABLE `autorizacionesgrupos` ADD CONSTRAINT `FK_autorizacionesgrupos_gruposusuarios` FOREIGN KEY (`idGrupo`) REFERENCES `gruposusuarios` (`idGrupo`);
ALTER TABLE `certificados` ADD CONSTRAINT `FK_certificados_personas` FOREIGN KEY (`idPersona`) REFERENCES `personas` (`idPersona`);
ALTER TABLE `codigospostales` ADD CONSTRAINT `FK_codigospostales_municipios` FOREIGN KEY (`CodigoMunicipio`) REFERENCES `municipios` (`CodigoMunicipio`);
ALTER TABLE `componentesentidades` ADD CONSTRAINT `FK_componentesentidades_entidades` FOREIGN KEY (`idEntidad`) REFERENCES `entidades` (`idEntidad`);
ALTER TABLE `correos` ADD CONSTRAINT `FK_correos_cuentas` FOREIGN KEY (`idcuenta`) REFERENCES `cuentascorreo` (`idCuenta`);
ALTER TABLE `correos` ADD CONSTRAINT `FK_correos_ficheros` FOREIGN KEY (`idFicheroAdjunto`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `destinatariosregent` ADD CONSTRAINT `FK_destinatariosregent_personas` FOREIGN KEY (`idPersona`) REFERENCES `personas` (`idPersona`);
ALTER TABLE `destinatariosregent` ADD CONSTRAINT `FK_destinatariosregent_registroentrada` FOREIGN KEY (`idRegistroEntrada`) REFERENCES `registroentrada` (`idRegistroEntrada`);
ALTER TABLE `entidades` ADD CONSTRAINT `FK_entidades_tipodomicilio_enumeracion` FOREIGN KEY (`idTipoDomicilio`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `enumeraciones` ADD CONSTRAINT `FK_enumeraciones_gruposenumeracion` FOREIGN KEY (`idGrupoEnumeracion`) REFERENCES `gruposenumeraciones` (`idGrupoEnumeracion`);
ALTER TABLE `ficheros` ADD CONSTRAINT `FK_fichero_tipo` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `firmantesregistro` ADD CONSTRAINT `FK_firmantesregistro_cuentascorreo` FOREIGN KEY (`idCuentaCorreo`) REFERENCES `cuentascorreo` (`idCuenta`);
ALTER TABLE `firmantesregistro` ADD CONSTRAINT `FK_firmantesregistro_personas` FOREIGN KEY (`idPersona`) REFERENCES `personas` (`idPersona`);
ALTER TABLE `gruposusuarios` ADD CONSTRAINT `FK_gruposusuarios_gruposmenus` FOREIGN KEY (`idGrupoMenu`) REFERENCES `gruposmenus` (`idGruposMenus`);
ALTER TABLE `menus` ADD CONSTRAINT `FK_menus_gruposmenus` FOREIGN KEY (`idGrupoMenu`) REFERENCES `gruposmenus` (`idGruposMenus`);
ALTER TABLE `menus` ADD CONSTRAINT `FK_menus_permisos` FOREIGN KEY (`idPermiso`) REFERENCES `permisos` (`idPermiso`);
ALTER TABLE `municipios` ADD CONSTRAINT `FK_municipios_comarcas` FOREIGN KEY (`CodigoComarca`) REFERENCES `comarcas` (`CodigoComarca`);
ALTER TABLE `municipios` ADD CONSTRAINT `FK_municipios_provincias` FOREIGN KEY (`CodigoProvincia`) REFERENCES `provincias` (`CodigoProvincia`);
ALTER TABLE `permisos` ADD CONSTRAINT `FK_permisos_enumeraciones` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `personas` ADD CONSTRAINT `FK_personas_organos` FOREIGN KEY (`idOrgano`) REFERENCES `organos` (`idOrgano`);
ALTER TABLE `personas` ADD CONSTRAINT `FK_personas_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `plantillas` ADD CONSTRAINT `FK_plantillas_02_enumeraciones_Grupo` FOREIGN KEY (`idGrupo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `plantillas` ADD CONSTRAINT `FK_plantillas_02_enumeraciones_Tipo` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `plantillas` ADD CONSTRAINT `FK_plantillas_ficheros` FOREIGN KEY (`idFichero`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `registroentrada` ADD CONSTRAINT `FK_registroentrada_organos` FOREIGN KEY (`idOrgano`) REFERENCES `organos` (`idOrgano`);
ALTER TABLE `registroentrada` ADD CONSTRAINT `FK_registroentrada_tiposregistroentrada` FOREIGN KEY (`idTipoRegistroEntrada`) REFERENCES `tiposregistroentrada` (`idTipoRegistroEntrada`);
ALTER TABLE `registroentrada` ADD CONSTRAINT `FK_registroentrada_usuarioregistro` FOREIGN KEY (`idUsuarioRegistro`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `registroentrada` ADD CONSTRAINT `FK_registroentrada_usuarios` FOREIGN KEY (`idUsuarioModificador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `registrosalida` ADD CONSTRAINT `FK_registrosalida_02_correos` FOREIGN KEY (`idCorreo`) REFERENCES `correos` (`idCorreo`);
ALTER TABLE `registrosalida` ADD CONSTRAINT `FK_registrosalida_ficheros_01` FOREIGN KEY (`idFicheroAcuseRecibo`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `registrosalida` ADD CONSTRAINT `FK_registrosalida_ficheros_02` FOREIGN KEY (`idJustificanteNoDescarga`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `registrosalida` ADD CONSTRAINT `FK_registrosalida_organos` FOREIGN KEY (`idOrgano`) REFERENCES `organos` (`idOrgano`);
ALTER TABLE `registrosalida` ADD CONSTRAINT `FK_registrosalida_registroCorregido` FOREIGN KEY (`idRegistroCorregido`) REFERENCES `registrosalida` (`idRegistroSalida`);
ALTER TABLE `registrosalida` ADD CONSTRAINT `FK_registrosalida_registroanterior` FOREIGN KEY (`idRegistroAnterior`) REFERENCES `registrosalida` (`idRegistroSalida`);
ALTER TABLE `registrosalida` ADD CONSTRAINT `FK_registrosalida_registroanulado` FOREIGN KEY (`idRegistroAlQueAnula`) REFERENCES `registrosalida` (`idRegistroSalida`);
ALTER TABLE `registrosalida` ADD CONSTRAINT `FK_registrosalida_tiposregistrosalida` FOREIGN KEY (`idTipoRegistroSalida`) REFERENCES `tiposregistrosalida` (`idTipoRegistroSalida`);
ALTER TABLE `registrosalida` ADD CONSTRAINT `FK_registrosalida_usuarios` FOREIGN KEY (`idUsuarioRegistro`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `registrosalida` ADD CONSTRAINT `FK_registrosalida_usuarios1` FOREIGN KEY (`idUsuarioModificador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `registrosalida` ADD CONSTRAINT `FK_registrossalida_02_correos` FOREIGN KEY (`idCorreoAvisoNoDescarga`) REFERENCES `correos` (`idCorreo`);
ALTER TABLE `registrosalida` ADD CONSTRAINT `FK_registrossalida_accesosweg` FOREIGN KEY (`idAccesoWeb`) REFERENCES `accesosweb` (`idAccesoWeb`);
ALTER TABLE `tiposregistroentrada` ADD CONSTRAINT `FK_tiposregistroentrada_organos` FOREIGN KEY (`idOrgano`) REFERENCES `organos` (`idOrgano`);
ALTER TABLE `tiposregistrosalida` ADD CONSTRAINT `FK_tiposregistrosalida_organos` FOREIGN KEY (`idOrgano`) REFERENCES `organos` (`idOrgano`);
ALTER TABLE `usuarios` ADD CONSTRAINT `FK_usuarios_enumeraciones` FOREIGN KEY (`idTema`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `usuarios` ADD CONSTRAINT `FK_usuarios_gruposusuarios` FOREIGN KEY (`idGrupo`) REFERENCES `gruposusuarios` (`idGrupo`);
ALTER TABLE `validadoresregistrosalida` ADD CONSTRAINT `FK_validadoresregistrosalida` FOREIGN KEY (`idCorreo`) REFERENCES `correos` (`idCorreo`);
ALTER TABLE `validadoresregistrosalida` ADD CONSTRAINT `FK_validadoresregistrosalida_firmantesregistro` FOREIGN KEY (`idFirmante`) REFERENCES `firmantesregistro` (`idFirmante`);
ALTER TABLE `validadoresregistrosalida` ADD CONSTRAINT `FK_validadoresregistrosalida_registrosalida` FOREIGN KEY (`idRegistroSalida`) REFERENCES `registrosalida` (`idRegistroSalida`);
ALTER TABLE `validadorestiposregistrosalida` ADD CONSTRAINT `FK_validadorestiposregistrosalida_firmantesregistro` FOREIGN KEY (`idFirmante`) REFERENCES `firmantesregistro` (`idFirmante`);
ALTER TABLE `validadorestiposregistrosalida` ADD CONSTRAINT `FK_validadorestiposregistrosalida_tiposregistrosalida` FOREIGN KEY (`idTipoRegistroSalida`) REFERENCES `tiposregistrosalida` (`idTipoRegistroSalida`);
ALTER TABLE `coeficientescalculocostes` ADD CONSTRAINT `coef_enumeraciones` FOREIGN KEY (`idCoeficiente`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `destinatariosregistrosalida` ADD CONSTRAINT `destinatariosregistrosalida_componentesentidades` FOREIGN KEY (`idDepartamentoOPersona`) REFERENCES `componentesentidades` (`idComponente`);
ALTER TABLE `destinatariosregistrosalida` ADD CONSTRAINT `destinatariosregistrosalida_entidades` FOREIGN KEY (`idComunicante`) REFERENCES `entidades` (`idEntidad`);
ALTER TABLE `destinatariosregistrosalida` ADD CONSTRAINT `destinatariosregistrosalida_registrosalida` FOREIGN KEY (`idRegistroSalida`) REFERENCES `registrosalida` (`idRegistroSalida`);
ALTER TABLE `destinatariostiposregistrosalida` ADD CONSTRAINT `destinatariostiposregistrosalida_componentesentidades` FOREIGN KEY (`idDepartamentoOPersona`) REFERENCES `componentesentidades` (`idComponente`);
ALTER TABLE `destinatariostiposregistrosalida` ADD CONSTRAINT `destinatariostiposregistrosalida_entidades` FOREIGN KEY (`idComunicante`) REFERENCES `entidades` (`idEntidad`);
ALTER TABLE `destinatariostiposregistrosalida` ADD CONSTRAINT `destinatariostiposregistrosalida_tiposregistrosalida` FOREIGN KEY (`idTipoRegistroSalida`) REFERENCES `tiposregistrosalida` (`idTipoRegistroSalida`);
ALTER TABLE `estadisticascargatrabajo` ADD CONSTRAINT `estadisticascargatrabajo_estadisticas` FOREIGN KEY (`idEstadisticas`) REFERENCES `estadisticas` (`idEstadisticas`);
ALTER TABLE `organos` ADD CONSTRAINT `organos_cuentascorreo` FOREIGN KEY (`idCuentaCorreo`) REFERENCES `cuentascorreo` (`idCuenta`);
ALTER TABLE `organos` ADD CONSTRAINT `organos_firmantes` FOREIGN KEY (`idFirmanteRegistroEntrada`) REFERENCES `firmantesregistro` (`idFirmante`);
ALTER TABLE `planescalculocostes` ADD CONSTRAINT `plan_enumeraciones` FOREIGN KEY (`idPlan`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `remitentesregistroentrada` ADD CONSTRAINT `remitentesregistroentrada_componentesentidades` FOREIGN KEY (`idDepartamentoOPersona`) REFERENCES `componentesentidades` (`idComponente`);
ALTER TABLE `remitentesregistroentrada` ADD CONSTRAINT `remitentesregistroentrada_correos` FOREIGN KEY (`idCorreo`) REFERENCES `correos` (`idCorreo`);
ALTER TABLE `remitentesregistroentrada` ADD CONSTRAINT `remitentesregistroentrada_entidades` FOREIGN KEY (`idComunicante`) REFERENCES `entidades` (`idEntidad`);
ALTER TABLE `remitentesregistroentrada` ADD CONSTRAINT `remitentesregistroentrada_registroentrada` FOREIGN KEY (`idRegistroEntrada`) REFERENCES `registroentrada` (`idRegistroEntrada`);
ALTER TABLE `remitentestiposregistroentrada` ADD CONSTRAINT `remitentestiposregistroentrada_componentesentidades` FOREIGN KEY (`idDepartamentoOPersona`) REFERENCES `componentesentidades` (`idComponente`);
ALTER TABLE `remitentestiposregistroentrada` ADD CONSTRAINT `remitentestiposregistroentrada_entidades` FOREIGN KEY (`idComunicante`) REFERENCES `entidades` (`idEntidad`);
ALTER TABLE `remitentestiposregistroentrada` ADD CONSTRAINT `remitentestiposregistroentrada_tiposregistroentrada` FOREIGN KEY (`idTipoRegistroEntrada`) REFERENCES `tiposregistroentrada` (`idTipoRegistroEntrada`);
ALTER TABLE `simulacionescoeficientescalculocostes` ADD CONSTRAINT `simcoef_simulaciones` FOREIGN KEY (`idSimulacion`) REFERENCES `simulaciones` (`idSimulaciones`);
ALTER TABLE `simulaciones` ADD CONSTRAINT `simulacionCodigo` FOREIGN KEY (`idCodigo`) REFERENCES `accesoherramienta` (`idcodigo`);
ALTER TABLE `simulaciones` ADD CONSTRAINT `simulacionFichero` FOREIGN KEY (`idFicheroXML`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `simulaciones` ADD CONSTRAINT `simulacionTipo` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `planescalculocostes` ADD CONSTRAINT `tipo_enumeraciones` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);

-- An outgoing entry with the send dates of its first mail and of its no-download notice, its
-- recipients' names and the sending body.
CREATE VIEW `v_registrosalidaextendido` AS
SELECT r.`idRegistroSalida`, r.`NumeroRegistro`, r.`FechaRegistro`, r.`FechaDocumento`, r.`Ubicacion`, r.`Contenido`,
  r.`SHA256FicheroPendienteFirma`, r.`SHA256RegistroAnterior`, r.`idRegistroAnterior`, r.`idUsuarioRegistro`,
  r.`idUsuarioModificador`, r.`ipUsuarioRegistro`, r.`ipUsuarioModificador`, r.`FechaUltimaModificacion`, r.`FechaAnulacion`,
  r.`idRegistroCorregido`, r.`idRegistroAlQueAnula`, r.`ErrorEnRegistro`, r.`FechaError`, r.`idCorreo`, r.`FechaPreparacion`,
  r.`FechaValidacion`, r.`FechaCreacion`, r.`idTipoRegistroSalida`, r.`idOrgano`, r.`DepartamentoOPersona`, r.`NombreFichero`,
  r.`idFicheroAcuseRecibo`, r.`FechaDescarga`, r.`idCorreoAvisoNoDescarga`, r.`idJustificanteNoDescarga`,
  c.`FechaEnvio`, a.`FechaEnvio` AS `FechaAvisoNoDescarga`,
  (SELECT GROUP_CONCAT(e.`RazonSocial` SEPARATOR ' - ') FROM `destinatariosregistrosalida` d
     JOIN `entidades` e ON e.`idEntidad` = d.`idComunicante` WHERE d.`idRegistroSalida` = r.`idRegistroSalida`) AS `Destinatarios`,
  o.`Nombre` AS `Remitentes`
FROM `registrosalida` r
JOIN `organos` o ON o.`idOrgano` = r.`idOrgano`
LEFT JOIN `correos` c ON c.`idCorreo` = r.`idCorreo`
LEFT JOIN `correos` a ON a.`idCorreo` = r.`idCorreoAvisoNoDescarga`;

-- An incoming entry with its senders' names.
CREATE VIEW `v_registroentradaextendido` AS
SELECT r.`idRegistroEntrada`, r.`NumeroRegistro`, r.`Contenido`, r.`idOrgano`,
  (SELECT GROUP_CONCAT(e.`RazonSocial` SEPARATOR ' - ') FROM `remitentesregistroentrada` m
     JOIN `entidades` e ON e.`idEntidad` = m.`idComunicante` WHERE m.`idRegistroEntrada` = r.`idRegistroEntrada`) AS `Remitentes`
FROM `registroentrada` r;
