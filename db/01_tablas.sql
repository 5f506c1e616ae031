-- Tables of the gestionseltefen database (MariaDB / MySQL, utf8mb4).
SET FOREIGN_KEY_CHECKS = 0;
CREATE TABLE `accionessiniestros_eiac` (
  `idAccion` INT NOT NULL AUTO_INCREMENT,
  `idSiniestroEIAC` INT,
  `NumeroOrden` INT,
  `AccionSiniestro` INT,
  `FechaAccion` DATETIME,
  `DescripcionAccion` LONGTEXT,
  `SituacionAccion` INT,
  PRIMARY KEY (`idAccion`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `actassiniestrosagrario` (
  `idActa` INT NOT NULL AUTO_INCREMENT,
  `NumeroActa` LONGTEXT,
  `FechaActa` DATETIME,
  `idPolizaAgrario` INT,
  `FechaFirmaFiniquito` DATETIME,
  `NumeroSiniestro` LONGTEXT,
  `NumeroSiniestroAgroseguro` LONGTEXT,
  `FechaOcurrencia` DATETIME,
  `idCausaSiniestro` INT,
  `Importe` DOUBLE,
  `FechaPago` DATETIME,
  PRIMARY KEY (`idActa`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `actualizacioneshp` (
  `idActualizacionHP` INT NOT NULL AUTO_INCREMENT,
  `Aplicacion` LONGTEXT,
  `ExpresionBusqueda` LONGTEXT,
  `idAplicacion` LONGTEXT,
  `FechaUltimaActualizacion` DATETIME,
  `sha1` LONGTEXT,
  `ContieneErrores` TINYINT(1) NOT NULL,
  `FechaUltimaComprobacion` DATETIME,
  PRIMARY KEY (`idActualizacionHP`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `actualizacionessiniestros_eiac` (
  `idActualizacion` INT NOT NULL AUTO_INCREMENT,
  `idSiniestroEIAC` INT NOT NULL,
  `idFicheroCompania` INT,
  `Fecha` DATETIME NOT NULL,
  `FechaVisto` DATETIME,
  `idUsuarioVisto` INT,
  PRIMARY KEY (`idActualizacion`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `agentes` (
  `idAgente` INT NOT NULL AUTO_INCREMENT,
  `Codigo` LONGTEXT,
  `Nombre` LONGTEXT,
  `CIF` LONGTEXT,
  `Email` LONGTEXT,
  `IBAN` LONGTEXT,
  `FechaBaja` DATETIME,
  `idDireccion` INT,
  `IRPF` DOUBLE,
  `Oficina` LONGTEXT,
  PRIMARY KEY (`idAgente`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `agrupacionrecibossepa` (
  `idagrupacionrecibossepa` INT NOT NULL AUTO_INCREMENT,
  `Fecha` DATETIME,
  `idUsuario` INT,
  `Total` DOUBLE,
  PRIMARY KEY (`idagrupacionrecibossepa`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `amortizacionrecibos` (
  `idAmortizacion` INT NOT NULL AUTO_INCREMENT,
  `idRecibo` INT,
  `FechaInicioAmortizacion` DATETIME NOT NULL,
  `FechaFinAmortizacion` DATETIME NOT NULL,
  `PorcentajeAnual` INT,
  `FechaBaja` DATETIME,
  `idMotivoBaja` INT,
  `idEmpresa` INT NOT NULL,
  `NumeroCuenta` LONGTEXT,
  `Observaciones` LONGTEXT,
  `FechaAlta` DATETIME,
  PRIMARY KEY (`idAmortizacion`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `aplicacionesasientos` (
  `idAplicacionAsiento` INT NOT NULL AUTO_INCREMENT,
  `Tipo` INT,
  `idAplicacion` INT,
  `idAsiento` INT,
  PRIMARY KEY (`idAplicacionAsiento`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `apuntes` (
  `idApunte` INT NOT NULL AUTO_INCREMENT,
  `idCuenta` INT NOT NULL,
  `Concepto` LONGTEXT,
  `NumeroDocumento` LONGTEXT,
  `Debe` DOUBLE NOT NULL,
  `Haber` DOUBLE NOT NULL,
  `idAsiento` INT NOT NULL,
  `idConcepto` INT,
  `FechaPunteo` DATETIME,
  `TipoDocumento` INT,
  `idConciliacion` INT,
  PRIMARY KEY (`idApunte`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `apuntesmodelo` (
  `idApunteModelo` INT NOT NULL AUTO_INCREMENT,
  `NumeroCuenta` LONGTEXT NOT NULL,
  `Concepto` LONGTEXT,
  `Debe` DOUBLE NOT NULL,
  `Haber` DOUBLE NOT NULL,
  `idAsientoModelo` INT NOT NULL,
  `idConcepto` INT,
  `NumeroDocumento` LONGTEXT,
  `TipoDocumento` INT,
  `Orden` INT NOT NULL,
  PRIMARY KEY (`idApunteModelo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `asientos` (
  `idAsiento` INT NOT NULL AUTO_INCREMENT,
  `Fecha` DATETIME NOT NULL,
  `idEjercicio` INT NOT NULL,
  `Tipo` INT NOT NULL,
  `idAsientoModelo` INT,
  PRIMARY KEY (`idAsiento`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `asientosmodelos` (
  `idAsientoModelo` INT NOT NULL AUTO_INCREMENT,
  `Codigo` LONGTEXT NOT NULL,
  `FechaIntroduccion` DATETIME NOT NULL,
  `idUsuario` INT,
  `Descripcion` LONGTEXT NOT NULL,
  PRIMARY KEY (`idAsientoModelo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `autorizacionesgrupos` (
  `idAutorizaciongrupo` INT NOT NULL AUTO_INCREMENT,
  `idGrupo` INT,
  `idPermiso` INT,
  `PermitirConsultas` TINYINT(1) NOT NULL,
  `PermitirNuevos` TINYINT(1) NOT NULL,
  `PermitirModificaciones` TINYINT(1) NOT NULL,
  `PermitirEliminaciones` TINYINT(1) NOT NULL,
  `PermitirImpresiones` TINYINT(1) NOT NULL,
  `PermitirExportar` TINYINT(1) NOT NULL,
  `OtrosPermisos` TINYINT(1) NOT NULL,
  PRIMARY KEY (`idAutorizaciongrupo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `autorizacionesusuarios` (
  `idAutorizacionusuario` INT NOT NULL AUTO_INCREMENT,
  `idUsuario` INT,
  `idPermiso` INT,
  `PermitirConsultas` TINYINT(1) NOT NULL,
  `PermitirNuevos` TINYINT(1) NOT NULL,
  `PermitirModificaciones` TINYINT(1) NOT NULL,
  `PermitirEliminaciones` TINYINT(1) NOT NULL,
  `PermitirImpresiones` TINYINT(1) NOT NULL,
  `PermitirExportar` TINYINT(1) NOT NULL,
  `OtrosPermisos` TINYINT(1) NOT NULL,
  PRIMARY KEY (`idAutorizacionusuario`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `avant2__agentes` (
  `id` INT NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `avant2__sso` (
  `id` INT NOT NULL AUTO_INCREMENT,
  `idSubagente` INT,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `avant2__suborganizaciones` (
  `id` BIGINT NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `axa__tractores_temp1` (
  `id` INT NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `axa__tractores_temp2` (
  `id` INT NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `axa__tractores_temp3` (
  `id` INT NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `axa__tractores_temp4` (
  `id` INT NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `bancos` (
  `idBanco` INT NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (`idBanco`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `bloqueos` (
  `idBloqueo` INT NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (`idBloqueo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `cajas` (
  `idCaja` INT NOT NULL AUTO_INCREMENT,
  `Descripcion` LONGTEXT NOT NULL,
  `Tipo` INT NOT NULL,
  `idPermiso` INT,
  `IBAN` LONGTEXT,
  `FechaBaja` DATETIME,
  `SaldoAlCierre` FLOAT NOT NULL,
  `FechaCierre` DATETIME,
  `SufijoBancario` LONGTEXT,
  `Codigo` LONGTEXT NOT NULL,
  `Contador` INT NOT NULL,
  `CuentaContable` LONGTEXT,
  PRIMARY KEY (`idCaja`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `caser__autologin` (
  `id` BIGINT NOT NULL AUTO_INCREMENT,
  `claveagencia` LONGTEXT,
  `subagencia` LONGTEXT,
  `csb` LONGTEXT NOT NULL,
  `distribuidor` LONGTEXT,
  `puntodeventa` LONGTEXT,
  `produccionenvigor` LONGTEXT,
  `oficina` LONGTEXT,
  `terminal` LONGTEXT,
  `nivel` LONGTEXT,
  `oculto` TINYINT(1) NOT NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `caser__autologin__agentes` (
  `agente` LONGTEXT,
  `subagente` LONGTEXT,
  `nombre` LONGTEXT,
  `csb` VARCHAR(191) NOT NULL,
  `distribuidor` LONGTEXT,
  `produccionenvigor` LONGTEXT,
  `oficina` LONGTEXT,
  `terminal` LONGTEXT,
  `nivel` LONGTEXT,
  PRIMARY KEY (`csb`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `caser__marcas` (
  `id` INT NOT NULL AUTO_INCREMENT,
  `MARCA` LONGTEXT,
  `FILLER` LONGTEXT,
  `FECHA_ACTUALIZACION` DATETIME,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `caser__modelos` (
  `id` INT NOT NULL AUTO_INCREMENT,
  `MARCA` LONGTEXT,
  `MODELO` LONGTEXT,
  `FILLER` LONGTEXT,
  `FECHA_ACTUALIZACION` DATETIME,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `caser__tipos_combustible` (
  `id` INT NOT NULL AUTO_INCREMENT,
  `CODIGO` LONGTEXT,
  `COMBUSTIBLE` LONGTEXT,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `caser__tipos_vehiculos` (
  `id` INT NOT NULL AUTO_INCREMENT,
  `COD_TIPO_VEHICULO` LONGTEXT,
  `DENOMINACION` LONGTEXT,
  `CLASE_VEHICULO` LONGTEXT,
  `DESC_CLASE` LONGTEXT,
  `CATEGORIA` LONGTEXT,
  `FILLER` LONGTEXT,
  `FECHA_ACTUALIZACION` DATETIME,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `caser__versiones` (
  `id` INT NOT NULL AUTO_INCREMENT,
  `COD_VEHICULO` LONGTEXT NOT NULL,
  `COD_TIPO_VEHICULO` LONGTEXT,
  `MARCA` LONGTEXT,
  `MODELO` LONGTEXT,
  `VERSION` LONGTEXT,
  `PUERTAS` INT,
  `POTENCIA` INT,
  `TIPO_VEHICULO` LONGTEXT,
  `COMBUSTIBLE` LONGTEXT,
  `TARA` INT,
  `PMA` INT,
  `CILINDRADA` INT,
  `VOLUMEN` INT,
  `CHASIS` LONGTEXT,
  `LONGITUD` LONGTEXT,
  `CAJA` LONGTEXT,
  `CERRAMIENTO` LONGTEXT,
  `TECHO` LONGTEXT,
  `FECHA_LANZAMIENTO` INT,
  `PLAZAS` INT,
  `COD_PROHIBICION` LONGTEXT,
  `CLASE_VEHICULO` LONGTEXT,
  `FILLER` LONGTEXT,
  `FECHA_ACTUALIZACION` DATETIME,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `celdasinformescontables` (
  `idCelda` INT NOT NULL AUTO_INCREMENT,
  `Hoja` INT NOT NULL,
  `Fila` INT NOT NULL,
  `Columna` LONGTEXT NOT NULL,
  `idInformeContable` INT NOT NULL,
  `Observaciones` LONGTEXT,
  `NombreCampo` LONGTEXT NOT NULL,
  PRIMARY KEY (`idCelda`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `certificados` (
  `idCertificado` INT NOT NULL AUTO_INCREMENT,
  `Codigo` LONGTEXT,
  `CIF` LONGTEXT,
  `Tipo` LONGTEXT,
  `Titulo` LONGTEXT,
  `CERT_ID` LONGTEXT,
  `FechaValidez` DATETIME,
  `FechaCreacion` DATETIME,
  `FechaCaducidad` DATETIME,
  `Observaciones` LONGTEXT,
  `ContenedorClaves` LONGBLOB,
  PRIMARY KEY (`idCertificado`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `codigospostales` (
  `idCodigoPostal` INT NOT NULL AUTO_INCREMENT,
  `CodigoPostal` LONGTEXT NOT NULL,
  `CodigoMunicipio` VARCHAR(191) NOT NULL,
  `DescripcionAdicional` LONGTEXT,
  PRIMARY KEY (`idCodigoPostal`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `colectivos` (
  `idColectivo` INT NOT NULL AUTO_INCREMENT,
  `descripcion` LONGTEXT,
  `numeroOrden` LONGTEXT,
  `referenciaHP` LONGTEXT,
  PRIMARY KEY (`idColectivo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `comarcas` (
  `CodigoComarca` VARCHAR(191) NOT NULL,
  `CodigoProvincia` VARCHAR(191) NOT NULL,
  `Nombre` LONGTEXT,
  PRIMARY KEY (`CodigoComarca`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `comisionesagentes` (
  `idComisionAgente` INT NOT NULL AUTO_INCREMENT,
  `idAgente` INT,
  `idCompania` INT,
  `idRamo` INT,
  `Limite` DOUBLE,
  `ComisionMenorIgualLimiteEmision` DOUBLE,
  `ComisionMenorIgualLimiteCartera` DOUBLE,
  `ComisionMayorLimiteEmision` DOUBLE,
  `ComisionMayorLimiteCartera` DOUBLE,
  PRIMARY KEY (`idComisionAgente`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `comisionescompanias` (
  `idComisionCompania` INT NOT NULL AUTO_INCREMENT,
  `idCompania` INT,
  `idRamo` INT,
  `PorcentajeComisionEmision` DOUBLE,
  `PorcentajeComisionCartera` DOUBLE,
  `PorcentajeComisionEmisionAgente` DOUBLE,
  `PorcentajeComisionCarteraAgente` DOUBLE,
  `FechaInicioCampana` DATETIME,
  `FechaFinCampana` DATETIME,
  PRIMARY KEY (`idComisionCompania`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `comisionlineacompania` (
  `idComisionLineaCompania` INT NOT NULL AUTO_INCREMENT,
  `idCompania` INT,
  `fechaInicio` DATETIME,
  `fechaFinal` DATETIME,
  `codigoSELTEFEN` LONGTEXT,
  `planLinea` LONGTEXT,
  `porcentajeComision` DOUBLE,
  `porcentajeOGAS` DOUBLE,
  `porcentajeCGI` DOUBLE,
  `incentivos` DOUBLE,
  PRIMARY KEY (`idComisionLineaCompania`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `companias` (
  `idCompania` INT NOT NULL AUTO_INCREMENT,
  `Codigo` LONGTEXT,
  `CodigoSeltefen` LONGTEXT,
  `Nombre` LONGTEXT,
  `CodigoAgrario` LONGTEXT,
  `idDireccion` INT,
  `CIF` LONGTEXT,
  `FechaAlta` DATETIME,
  `FechaBaja` DATETIME,
  `Telefono1` LONGTEXT,
  `Telefono2` LONGTEXT,
  `Fax` LONGTEXT,
  `LimiteRecargoExterno` DOUBLE,
  `idTipoCobro` INT,
  `Consorcio` DOUBLE,
  `PlazoRetornoComision` INT,
  `DiaPlazoRetornoComision` INT,
  `CBSB` LONGTEXT,
  `idTipoRedondeo` INT,
  `CuentaRecargosExternos` LONGTEXT,
  `CuentaAlCobro` LONGTEXT,
  `Rapell` DOUBLE,
  `Sufijo` LONGTEXT,
  `Observaciones` LONGTEXT,
  `Email` LONGTEXT,
  `idUsuarioRevisor` INT,
  `IBANLiquidacion` LONGTEXT,
  `emailLiquidacion` LONGTEXT,
  `FormaLiquidacion` INT NOT NULL,
  `CodigoDGS` LONGTEXT,
  `LimiteRemesa` DOUBLE NOT NULL,
  `NumeroDiasLimiteRemesa` INT,
  `NumeroDiasLimiteFBCartera` INT,
  `NumeroDiasLimiteFBEmision` INT,
  `IBANCobros1` LONGTEXT,
  `IBANCobros2` LONGTEXT,
  `IBANCobros3` LONGTEXT,
  `IBANCobros4` LONGTEXT,
  `Usuario` LONGTEXT,
  `Contrasenna` LONGTEXT,
  PRIMARY KEY (`idCompania`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `conceptosapuntes` (
  `idConcepto` INT NOT NULL AUTO_INCREMENT,
  `Concepto` LONGTEXT NOT NULL,
  `Codigo` LONGTEXT NOT NULL,
  PRIMARY KEY (`idConcepto`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `conciliacionesbancarias` (
  `idconciliacion` INT NOT NULL AUTO_INCREMENT,
  `FechaConciliacion` DATETIME NOT NULL,
  `idUsuario` INT,
  `TotalApuntes` FLOAT NOT NULL,
  `TotalMovimientosBancarios` FLOAT NOT NULL,
  `FechaInicio` DATETIME NOT NULL,
  `FechaFin` DATETIME NOT NULL,
  `idCaja` INT NOT NULL,
  PRIMARY KEY (`idconciliacion`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `conexiones` (
  `idConexion` INT NOT NULL AUTO_INCREMENT,
  `Usuario` LONGTEXT,
  `ip` LONGTEXT,
  `FechaHora` DATETIME,
  `idMysql` INT NOT NULL,
  PRIMARY KEY (`idConexion`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `conexionesbd` (
  `idconexionesbd` INT NOT NULL AUTO_INCREMENT,
  `idgrupobd` INT NOT NULL,
  `ServidorLocal` LONGTEXT,
  `ServidorRemoto` LONGTEXT,
  `PuertoLocal` INT,
  `PuertoRemoto` INT,
  `Usuario` LONGTEXT,
  `Password` LONGTEXT,
  `Esquema` LONGTEXT,
  PRIMARY KEY (`idconexionesbd`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `correos` (
  `idcorreo` INT NOT NULL AUTO_INCREMENT,
  `idcuenta` INT,
  `Remitente` LONGTEXT,
  `Destinatario` LONGTEXT,
  `Copia` LONGTEXT,
  `CopiaOculta` LONGTEXT,
  `DireccionRespuesta` LONGTEXT,
  `Asunto` LONGTEXT,
  `Cuerpo` LONGTEXT,
  `RutaFicheroAdjunto` LONGTEXT,
  `idFicheroAdjunto` INT,
  `FechaCreacion` DATETIME,
  `FechaEnvio` DATETIME,
  `FechaUltimoIntento` DATETIME,
  `FechaAnulacion` DATETIME,
  `FechaAvisoError` DATETIME,
  `idAplicacion` INT,
  `CodigoAplicacion` LONGTEXT,
  `Reciclable` TINYINT(1) NOT NULL,
  `DescripcionError` LONGTEXT,
  PRIMARY KEY (`idcorreo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `cuentas` (
  `idCuenta` INT NOT NULL AUTO_INCREMENT,
  `Mote` LONGTEXT,
  `Denominacion` LONGTEXT NOT NULL,
  `PresupuestoEnero` DOUBLE NOT NULL,
  `PresupuestoFebrero` DOUBLE NOT NULL,
  `PresupuestoMarzo` DOUBLE NOT NULL,
  `PresupuestoAbril` DOUBLE NOT NULL,
  `PresupuestoMayo` DOUBLE NOT NULL,
  `PresupuestoJunio` DOUBLE NOT NULL,
  `PresupuestoJulio` DOUBLE NOT NULL,
  `PresupuestoAgosto` DOUBLE NOT NULL,
  `PresupuestoSeptiembre` DOUBLE NOT NULL,
  `PresupuestoOctubre` DOUBLE NOT NULL,
  `PresupuestoNoviembre` DOUBLE NOT NULL,
  `PresupuestoDiciembre` DOUBLE NOT NULL,
  `Observaciones` LONGTEXT,
  `NumeroCuenta` LONGTEXT NOT NULL,
  `idEjercicio` INT NOT NULL,
  `idEmpresaAmortizacion` INT,
  `EsCuentaFinal` TINYINT(1) NOT NULL,
  PRIMARY KEY (`idCuenta`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `cuentasceldasinformescontables` (
  `idCuenta` INT NOT NULL AUTO_INCREMENT,
  `NumeroCuenta` LONGTEXT NOT NULL,
  `Factor` INT NOT NULL,
  `SoloSiPositivo` TINYINT(1) NOT NULL,
  `SoloSiNegativo` TINYINT(1) NOT NULL,
  `idCelda` INT,
  PRIMARY KEY (`idCuenta`)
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
  `Deshabilitada` TINYINT(1) NOT NULL,
  `ResponderA` LONGTEXT,
  `ParametroConexion1` LONGTEXT,
  `ParametroConexion2` LONGTEXT,
  `FechaAvisoCaducidadCredenciales` DATETIME,
  PRIMARY KEY (`idCuenta`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `departamentos` (
  `idDepartamentos` INT NOT NULL AUTO_INCREMENT,
  `Descripcion` LONGTEXT NOT NULL,
  `idUsuarioResponsable` INT NOT NULL,
  PRIMARY KEY (`idDepartamentos`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `departamentoscontactocompanias` (
  `idDepartamentosContactoCompania` INT NOT NULL AUTO_INCREMENT,
  `idCompania` INT,
  `idDepartamento` INT,
  `Telefono` LONGTEXT,
  `Email` LONGTEXT,
  `MostrarEnAPP` TINYINT(1) NOT NULL,
  PRIMARY KEY (`idDepartamentosContactoCompania`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `departamentosmiembros` (
  `idDepartamentosMiembros` INT NOT NULL AUTO_INCREMENT,
  `idDepartamento` INT NOT NULL,
  `idUsuario` INT NOT NULL,
  `idPuesto` INT NOT NULL,
  PRIMARY KEY (`idDepartamentosMiembros`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `destinos` (
  `idDestinos` INT NOT NULL AUTO_INCREMENT,
  `idLiquidacionViaje` INT NOT NULL,
  `Lugar` LONGTEXT,
  `Concepto` LONGTEXT,
  PRIMARY KEY (`idDestinos`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `detallesagrupacionrecibossepa` (
  `idDetallesAgrupacionRecibosSEPA` INT NOT NULL AUTO_INCREMENT,
  `idAgrupacionRecibosSepa` INT,
  `idRecibo` INT,
  PRIMARY KEY (`idDetallesAgrupacionRecibosSEPA`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `detallesamortizacionrecibos` (
  `idDetalle` INT NOT NULL AUTO_INCREMENT,
  `Mes` INT NOT NULL,
  `ValorAmortizado` DOUBLE NOT NULL,
  `ValorAcumulado` DOUBLE NOT NULL,
  `ValorResidual` DOUBLE NOT NULL,
  `idAmortizacion` INT,
  `FechaAplicacion` DATETIME,
  PRIMARY KEY (`idDetalle`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `detallesfacturas` (
  `idDetalle` INT NOT NULL AUTO_INCREMENT,
  `idFactura` INT NOT NULL,
  `idProducto` INT NOT NULL,
  `Cantidad` DOUBLE NOT NULL,
  `Precio` DOUBLE NOT NULL,
  `EsVenta` TINYINT(1) NOT NULL,
  `Observaciones` LONGTEXT,
  `idTipoIVA` INT NOT NULL,
  `PorcentajeIVA` DOUBLE,
  `idDetalleRTF` INT,
  PRIMARY KEY (`idDetalle`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `detallesfacturasrecibidas` (
  `idDetalle` INT NOT NULL AUTO_INCREMENT,
  `idFactura` INT NOT NULL,
  `Cantidad` DOUBLE NOT NULL,
  `Precio` DOUBLE NOT NULL,
  `PorcentajeIVA` DOUBLE NOT NULL,
  `Observaciones` LONGTEXT,
  PRIMARY KEY (`idDetalle`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `direcciones` (
  `idDireccion` INT NOT NULL AUTO_INCREMENT,
  `Direccion` LONGTEXT,
  `idEntidad` INT,
  `CodigoPostal` LONGTEXT,
  `CodigoMunicipio` VARCHAR(191),
  `idTipo` INT,
  PRIMARY KEY (`idDireccion`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `documentosasolicitar` (
  `idDocumento` INT NOT NULL AUTO_INCREMENT,
  `idRamo` INT NOT NULL,
  `idTipo` INT NOT NULL,
  `Observaciones` LONGTEXT,
  `SolicitarAAgente` TINYINT(1) NOT NULL,
  `EnviarEmailASeltefen` TINYINT(1) NOT NULL,
  `Obligatorio` TINYINT(1) NOT NULL,
  PRIMARY KEY (`idDocumento`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `documentospolizasagrario` (
  `idDocumento` INT NOT NULL AUTO_INCREMENT,
  `Descripcion` LONGTEXT,
  `idPoliza` INT NOT NULL,
  `idFichero` INT,
  `Fecha` DATETIME,
  `idUsuarioAdjuntaFichero` INT,
  PRIMARY KEY (`idDocumento`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `documentospolizassg` (
  `idDocumento` INT NOT NULL AUTO_INCREMENT,
  `Descripcion` LONGTEXT,
  `idPoliza` INT NOT NULL,
  `idDocumentoASolicitar` INT,
  `idFichero` INT,
  `FechaComprobacion` DATETIME,
  `idUsuarioComprueba` INT,
  `idCorreoSeltefen` INT,
  `Obligatorio` TINYINT(1) NOT NULL,
  `Fecha` DATETIME,
  `idUsuarioAdjuntaFichero` INT,
  `idRecibo` INT,
  `Codigo` LONGTEXT,
  `Tipo` INT NOT NULL,
  `Hash` LONGTEXT,
  PRIMARY KEY (`idDocumento`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `documentossiniestros` (
  `idDocumento` INT NOT NULL AUTO_INCREMENT,
  `Descripcion` LONGTEXT,
  `Fecha` DATETIME,
  `Fichero` LONGBLOB,
  `idSiniestro` INT,
  `NombreFichero` LONGTEXT,
  PRIMARY KEY (`idDocumento`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `documentosvarios` (
  `idDocumentosVarios` INT NOT NULL AUTO_INCREMENT,
  `Descripcion` LONGTEXT,
  `idUsuarioRevisor` INT,
  `FechaEmision` DATETIME NOT NULL,
  `FechaRevision` DATETIME,
  `FechaModificacion` DATETIME,
  `idTipo` INT NOT NULL,
  `idEstado` INT NOT NULL,
  `idFichero` INT NOT NULL,
  PRIMARY KEY (`idDocumentosVarios`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `ejercicioscontables` (
  `idEjercicio` INT NOT NULL AUTO_INCREMENT,
  `FechaInicio` DATETIME NOT NULL,
  `FechaFin` DATETIME NOT NULL,
  `FechaApertura` DATETIME NOT NULL,
  `FechaCierre` DATETIME,
  `idEmpresa` INT NOT NULL,
  `NivelesCuentas` LONGTEXT,
  `Descripcion` LONGTEXT NOT NULL,
  PRIMARY KEY (`idEjercicio`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `empresascontables` (
  `idEmpresaContable` INT NOT NULL AUTO_INCREMENT,
  `RazonSocial` LONGTEXT NOT NULL,
  `FechaBaja` DATETIME,
  PRIMARY KEY (`idEmpresaContable`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `entidades` (
  `idEntidad` INT NOT NULL AUTO_INCREMENT,
  `CIF` LONGTEXT,
  `RazonSocial` LONGTEXT,
  `Apellidos` LONGTEXT,
  `Nombre` LONGTEXT,
  `Telefono1` LONGTEXT,
  `Telefono2` LONGTEXT,
  `AfiliacionSeguridadSocial` LONGTEXT,
  `Email` LONGTEXT,
  `IBAN` LONGTEXT,
  `idSexo` INT,
  `FechaNacimiento` DATETIME,
  `FechaExpedicionCarnet` DATETIME,
  `idTipoPago` INT,
  `CuentaContable` LONGTEXT,
  `VIP` TINYINT(1) NOT NULL,
  `Situacion` LONGTEXT,
  `Observacion` LONGTEXT,
  `EsClienteSG` TINYINT(1) NOT NULL,
  `EsTaller` TINYINT(1) NOT NULL,
  `EsContrarioSiniestro` TINYINT(1) NOT NULL,
  `idDireccionPrincipal` INT,
  `EstadoCivil` LONGTEXT,
  `EsClienteSA` TINYINT(1) NOT NULL,
  `EsProveedor` TINYINT(1) NOT NULL,
  `SHA1Passwd` LONGTEXT,
  `FechaAltaServiciosWeb` DATETIME,
  `Avisos` LONGTEXT,
  PRIMARY KEY (`idEntidad`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `entidades_tokens` (
  `id` BIGINT NOT NULL AUTO_INCREMENT,
  `idEntidad` INT,
  `creacion` DATETIME NOT NULL,
  `valido` TINYINT(1) NOT NULL,
  `token` LONGTEXT NOT NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `entidadespolizas` (
  `idEntidadPoliza` INT NOT NULL AUTO_INCREMENT,
  `idPoliza` INT NOT NULL,
  `idEntidad` INT NOT NULL,
  `EsTomador` TINYINT(1) NOT NULL,
  `EsConductorHabitual` TINYINT(1) NOT NULL,
  `EsConductorOcasional` TINYINT(1) NOT NULL,
  `EsPagador` TINYINT(1) NOT NULL,
  `EsPropietario` TINYINT(1) NOT NULL,
  `idDireccion` INT,
  `Observaciones` LONGTEXT,
  `Telefono1` LONGTEXT,
  `Telefono2` LONGTEXT,
  `Email` LONGTEXT,
  PRIMARY KEY (`idEntidadPoliza`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `entidadesrelacionadas` (
  `idEntidadRelacionada` INT NOT NULL AUTO_INCREMENT,
  `idEntidadPadre` INT NOT NULL,
  `idEntidadHijo` INT,
  `Observaciones` LONGTEXT,
  PRIMARY KEY (`idEntidadRelacionada`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `enumeraciones` (
  `idEnumeracion` INT NOT NULL AUTO_INCREMENT,
  `Codigo` LONGTEXT NOT NULL,
  `Descripcion` LONGTEXT,
  `Fecha1` DATETIME,
  `ValorAlfabetico1` LONGTEXT,
  `ValorAlfabetico4` LONGTEXT,
  `ValorNumerico4` DOUBLE,
  `idGrupoEnumeracion` INT NOT NULL,
  `Oculto` TINYINT(1),
  PRIMARY KEY (`idEnumeracion`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `epiban` (
  `identidad` INT NOT NULL AUTO_INCREMENT,
  `IBAN` LONGTEXT,
  PRIMARY KEY (`identidad`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `estadossiniestros_eiac` (
  `idEstado` INT NOT NULL AUTO_INCREMENT,
  `idSiniestroEIAC` INT NOT NULL,
  `NumeroOrden` INT NOT NULL,
  `SituacionSiniestro` INT,
  `DescripcionSituacion` LONGTEXT,
  PRIMARY KEY (`idEstado`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `excepcionesciasramos` (
  `idExcepcion` INT NOT NULL AUTO_INCREMENT,
  `idCompania` INT NOT NULL,
  `idRamo` INT NOT NULL,
  `NumeroDiasRemesaPago` INT NOT NULL,
  PRIMARY KEY (`idExcepcion`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `expedientesagentes` (
  `idExpediente` INT NOT NULL AUTO_INCREMENT,
  `Descripcion` LONGTEXT,
  `Fecha` DATETIME,
  `idFichero` INT,
  `idAgente` INT,
  `idUsuario` INT,
  PRIMARY KEY (`idExpediente`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `expedientespolizas` (
  `idExpedientePoliza` INT NOT NULL AUTO_INCREMENT,
  `FechaHora` DATETIME,
  `idTipo` INT,
  `Valor1Alfabetico` LONGTEXT,
  `Valor2Alfabetico` LONGTEXT,
  `Valor3Alfabetico` LONGTEXT,
  `Valor1Numerico` DOUBLE,
  `Valor2Numerico` DOUBLE,
  `Valor3Numerico` LONGTEXT,
  `idPoliza` INT NOT NULL,
  PRIMARY KEY (`idExpedientePoliza`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `expedientesrecibos` (
  `idExpedienteRecibo` INT NOT NULL AUTO_INCREMENT,
  `FechaHora` DATETIME,
  `idTipo` INT,
  `Valor1Alfabetico` LONGTEXT,
  `Valor2Alfabetico` LONGTEXT,
  `Valor1Numerico` DOUBLE,
  `Valor2Numerico` DOUBLE,
  `idRecibo` INT,
  PRIMARY KEY (`idExpedienteRecibo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `expedientessiniestros_eiac` (
  `idExpedienteEIAC` INT NOT NULL AUTO_INCREMENT,
  `NumeroExpediente` LONGTEXT NOT NULL,
  `EstadoExpediente` INT NOT NULL,
  `ImporteReserva` DOUBLE,
  `TotalPagos` DOUBLE,
  `TotalRecobros` DOUBLE,
  `FechaInicio` DATETIME,
  `FechaFin` DATETIME,
  `idSiniestroEIAC` INT NOT NULL,
  `NumeroOrden` INT NOT NULL,
  PRIMARY KEY (`idExpedienteEIAC`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `extractosbancarios` (
  `idExtracto` INT NOT NULL AUTO_INCREMENT,
  `idCaja` INT NOT NULL,
  `FechaInicial` DATETIME NOT NULL,
  `FechaFinal` DATETIME NOT NULL,
  `SaldoAnterior` FLOAT NOT NULL,
  `FechaLectura` DATETIME NOT NULL,
  `idUsuario` INT NOT NULL,
  PRIMARY KEY (`idExtracto`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `facturas` (
  `idFactura` INT NOT NULL AUTO_INCREMENT,
  `NumeroFactura` LONGTEXT,
  `FechaFactura` DATETIME,
  `FechaEmision` DATETIME,
  `idCliente` INT,
  `BaseImponibleExenta` DOUBLE,
  `BaseImponible1` DOUBLE,
  `BaseImponible2` DOUBLE,
  `BaseImponible3` DOUBLE,
  `PorcentajeIVA1` DOUBLE,
  `PorcentajeIVA2` DOUBLE,
  `PorcentajeIVA3` DOUBLE,
  `CuotaIVA1` DOUBLE,
  `CuotaIVA2` DOUBLE,
  `CuotaIVA3` DOUBLE,
  `TotalBaseImponible` DOUBLE,
  `PorcentajeIRPF` DOUBLE,
  `IRPF` DOUBLE,
  `TotalIVA` DOUBLE,
  `TotalFactura` DOUBLE,
  `idUsuario` INT,
  `idDatosClienteOriginal` INT,
  `idSerieFactura` INT,
  `Observaciones` LONGTEXT,
  `ObservacionesAImprimir` LONGTEXT,
  `ImportePagado` DOUBLE,
  `FechaPago` DATETIME,
  `DocumentoIdentidad` LONGTEXT,
  `RazonSocial` LONGTEXT,
  `Direccion` LONGTEXT,
  `CodigoPostal` LONGTEXT,
  `CodigoMunicipio` VARCHAR(191),
  `FechaEnvioAsesoria` DATETIME,
  `idFacturaRectificativa` INT,
  `idPais` INT,
  `TipoDocumentoIdentidad` INT,
  PRIMARY KEY (`idFactura`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `facturasrecibidas` (
  `idFactura` INT NOT NULL AUTO_INCREMENT,
  `NumeroFactura` LONGTEXT NOT NULL,
  `FechaFactura` DATETIME NOT NULL,
  `FechaRegistro` DATETIME NOT NULL,
  `idProveedor` INT NOT NULL,
  `BaseImponible1` DOUBLE,
  `BaseImponible2` DOUBLE,
  `BaseImponible3` DOUBLE,
  `PorcentajeIVA1` DOUBLE,
  `PorcentajeIVA2` DOUBLE,
  `PorcentajeIVA3` DOUBLE,
  `TotalBaseImponible` DOUBLE NOT NULL,
  `TotalIVA` DOUBLE NOT NULL,
  `PorcentajeIRPF` DOUBLE NOT NULL,
  `IRPF` DOUBLE NOT NULL,
  `TotalFactura` DOUBLE NOT NULL,
  `ImportePagado` DOUBLE NOT NULL,
  `FechaPago` DATETIME,
  `idUsuario` INT,
  `idDatosProveedorOriginal` INT,
  `idFichero` INT,
  PRIMARY KEY (`idFactura`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `ficheros` (
  `idFichero` INT NOT NULL AUTO_INCREMENT,
  `Descripcion` LONGTEXT,
  `Fecha` DATETIME,
  `idTipo` INT,
  `Observaciones` LONGTEXT,
  `Fichero` LONGBLOB,
  `NombreFichero` LONGTEXT,
  `idAplicacion` INT,
  PRIMARY KEY (`idFichero`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `ficherosadjuntos` (
  `idFicheroAdjunto` INT NOT NULL AUTO_INCREMENT,
  `idFichero` INT NOT NULL,
  `idCorreo` INT NOT NULL,
  PRIMARY KEY (`idFicheroAdjunto`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `ficheroscompanias` (
  `idFichero` INT NOT NULL AUTO_INCREMENT,
  `FechaCreacion` DATETIME NOT NULL,
  `FechaProcesado` DATETIME,
  `FechaError` DATETIME,
  `NombreFichero` LONGTEXT,
  `Tipo` INT NOT NULL,
  `idUsuario` INT,
  `idCompania` INT NOT NULL,
  `Fichero` LONGBLOB,
  `SHA1` LONGTEXT,
  `ProcesadoSinRecibosCorrectos` TINYINT(1) NOT NULL,
  `Observaciones` LONGTEXT,
  `Version` LONGTEXT,
  `ContieneRecibos` TINYINT(1) NOT NULL,
  `ContienePolizas` TINYINT(1) NOT NULL,
  `ContieneSiniestros` TINYINT(1) NOT NULL,
  `ContieneLiquidaciones` TINYINT(1) NOT NULL,
  PRIMARY KEY (`idFichero`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `ficherosconfiguracion` (
  `idFicheroConfiguracion` INT NOT NULL AUTO_INCREMENT,
  `idUsuario` INT,
  `Codigo` LONGTEXT,
  `Configuracion` LONGBLOB,
  `Descripcion` LONGTEXT,
  PRIMARY KEY (`idFicheroConfiguracion`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `gestionespolizasagrario` (
  `idGestionPoliza` INT NOT NULL AUTO_INCREMENT,
  `Fecha` DATETIME,
  `GestionesRealizadas` LONGTEXT,
  `idUsuario` INT,
  `Observaciones` LONGTEXT,
  `idPoliza` INT,
  `idTipo` INT,
  `ContieneErrores` TINYINT(1) NOT NULL,
  `idGestionVarias` INT,
  PRIMARY KEY (`idGestionPoliza`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `gestionespolizassg` (
  `idGestionPoliza` INT NOT NULL AUTO_INCREMENT,
  `Fecha` DATETIME,
  `GestionesRealizadas` LONGTEXT,
  `idUsuario` INT,
  `Observaciones` LONGTEXT,
  `idPoliza` INT,
  `idTipo` INT,
  `ContieneErrores` TINYINT(1) NOT NULL,
  `idGestionVarias` INT,
  PRIMARY KEY (`idGestionPoliza`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `gestionesrecibos` (
  `idGestionRecibo` INT NOT NULL AUTO_INCREMENT,
  `Fecha` DATETIME,
  `GestionesRealizadas` LONGTEXT,
  `idUsuario` INT,
  `Observaciones` LONGTEXT,
  `idRecibo` INT,
  `Tipo` INT,
  `FormaComunicacion` INT,
  `idFichero` INT,
  `idMensaje` INT,
  `idCorreo` INT,
  PRIMARY KEY (`idGestionRecibo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `gestionessiniestros` (
  `idGestionSiniestro` INT NOT NULL AUTO_INCREMENT,
  `idTipo` INT,
  `FechaIntroduccion` DATETIME,
  `GestionesRealizadas` LONGTEXT,
  `FechaRecordatorio` DATETIME,
  `FechaRealizacionAccion` DATETIME,
  `idFichero` INT,
  `idSiniestro` INT NOT NULL,
  `idUsuarioCreador` INT,
  `idUsuarioModificador` INT,
  `FechaModificacion` DATETIME,
  PRIMARY KEY (`idGestionSiniestro`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `gestionesvarias` (
  `idGestionVarias` INT NOT NULL AUTO_INCREMENT,
  `idcorreo` INT,
  `idFichero` INT,
  PRIMARY KEY (`idGestionVarias`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `grupobd` (
  `idGrupoBD` INT NOT NULL AUTO_INCREMENT,
  `Descripcion` LONGTEXT,
  PRIMARY KEY (`idGrupoBD`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `gruposenumeraciones` (
  `idGrupoEnumeracion` INT NOT NULL AUTO_INCREMENT,
  `Grupo` LONGTEXT NOT NULL,
  `Descripcion` LONGTEXT,
  `Oculto` TINYINT(1) NOT NULL,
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
CREATE TABLE `historicocomisiones` (
  `idHistoricoComisiones` INT NOT NULL AUTO_INCREMENT,
  `idPolizaAgrario` INT NOT NULL,
  `idCodigoAgente` INT NOT NULL,
  `incentivoAgente` DOUBLE,
  `comisionAgente` DOUBLE,
  `comisionSeltefen` DOUBLE,
  `incentivoSeltefen` DOUBLE,
  `totalComisiones` DOUBLE,
  `primaBaseDeCalculo` DOUBLE,
  `fechaIncorporacion` DATETIME,
  `nombreFichero` LONGTEXT,
  `fechaLiquidacion` DATETIME,
  `numeroLiquidacion` LONGTEXT,
  `Ano` INT,
  `Mes` INT,
  `dia` INT,
  `Fase` LONGTEXT,
  `comisionesNIFNuevo` DOUBLE,
  `comisionesTomadorPropio` DOUBLE,
  PRIMARY KEY (`idHistoricoComisiones`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `incentivos` (
  `idIncentivo` INT NOT NULL AUTO_INCREMENT,
  `idAgente` INT NOT NULL,
  `idCompania` INT NOT NULL,
  `cantidadInicioCNB` DOUBLE NOT NULL,
  `cantidadFinalCNB` DOUBLE NOT NULL,
  `fechaInicioCNB` DATETIME NOT NULL,
  `fechaFinCNB` DATETIME,
  `porcentaje` DOUBLE,
  PRIMARY KEY (`idIncentivo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `informescontables` (
  `idInforme` INT NOT NULL AUTO_INCREMENT,
  `Descripcion` LONGTEXT,
  `idFichero` INT,
  `Codigo` LONGTEXT NOT NULL,
  PRIMARY KEY (`idInforme`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `liquidacionesagenterecibos` (
  `idliquidacionesagenterecibo` INT NOT NULL AUTO_INCREMENT,
  `idLiquidacionesAgente` INT NOT NULL,
  `idRecibo` INT NOT NULL,
  `Importe` DOUBLE,
  `idRegularizacion` INT,
  PRIMARY KEY (`idliquidacionesagenterecibo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `liquidacionesagentes` (
  `idLiquidacionAgente` INT NOT NULL AUTO_INCREMENT,
  `Fecha` DATETIME NOT NULL,
  `idTipoLiquidacion` INT NOT NULL,
  `ReferenciaHP` LONGTEXT,
  `BrutoComisiones` INT NOT NULL,
  `BaseImponible` DOUBLE NOT NULL,
  `IVA` DOUBLE NOT NULL,
  `IRPF` DOUBLE NOT NULL,
  `Importe` DOUBLE NOT NULL,
  `NumeroGeneracion` INT,
  `idFicheroSEPA` INT,
  `idAsiento` INT,
  `IdCorreo` INT,
  `NumeroFactura` LONGTEXT,
  `FechaFactura` DATETIME,
  `idAgente` INT,
  `idSerieFactura` INT,
  `idLiquidacionRectificativa` INT,
  `PorcentajeIVA` DOUBLE,
  `CIF` LONGTEXT,
  `RazonSocial` LONGTEXT,
  `PorcentajeIRPF` DOUBLE,
  PRIMARY KEY (`idLiquidacionAgente`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `liquidacionescompanias` (
  `idLiquidacionCia` INT NOT NULL AUTO_INCREMENT,
  `Fecha` DATETIME NOT NULL,
  `idTipoLiquidacion` INT NOT NULL,
  `ReferenciaHP` LONGTEXT,
  `idAsiento` INT,
  `idPagoLiquidacionCia` INT,
  `Importe` DOUBLE NOT NULL,
  `NumeroGeneracion` INT,
  PRIMARY KEY (`idLiquidacionCia`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `liquidacionescompaniasrecibos` (
  `idLiquidacionesCiaRecibo` INT NOT NULL AUTO_INCREMENT,
  `idLiquidacionCia` INT NOT NULL,
  `idRecibo` INT NOT NULL,
  `Importe` DOUBLE,
  PRIMARY KEY (`idLiquidacionesCiaRecibo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `liquidacionesviajes` (
  `idLiquidacionesViajes` INT NOT NULL AUTO_INCREMENT,
  `idUsuario` INT NOT NULL,
  `ConCargoA` INT NOT NULL,
  `FechaIntroduccion` DATETIME NOT NULL,
  `FechaSalida` DATETIME NOT NULL,
  `FechaLlegada` DATETIME NOT NULL,
  `ImporteDieta` DOUBLE NOT NULL,
  `GastosKilometros` DOUBLE NOT NULL,
  `OtrosGastos` DOUBLE NOT NULL,
  `Anticipo` DOUBLE NOT NULL,
  `TotalJustificado` DOUBLE NOT NULL,
  `Informe` LONGTEXT NOT NULL,
  PRIMARY KEY (`idLiquidacionesViajes`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `logs` (
  `idLog` INT NOT NULL AUTO_INCREMENT,
  `Tabla` LONGTEXT NOT NULL,
  `idRegistro` INT NOT NULL,
  `idLogPadre` INT,
  `Tipo` LONGTEXT NOT NULL,
  `Datos` LONGTEXT,
  `SuperUsuario` TINYINT(1) NOT NULL,
  `Aplicacion` LONGTEXT,
  `idUsuario` INT NOT NULL,
  `Fecha` DATETIME NOT NULL,
  PRIMARY KEY (`idLog`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `mensajes` (
  `idMensaje` INT NOT NULL AUTO_INCREMENT,
  `Destinatario` LONGTEXT,
  `FechaEnvio` DATETIME,
  `FechaAnulacion` DATETIME,
  PRIMARY KEY (`idMensaje`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `menus` (
  `idMenu` INT NOT NULL AUTO_INCREMENT,
  `idGruposMenus` INT,
  PRIMARY KEY (`idMenu`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `modificacionespolizasagrario` (
  `idModificacionPolizasAgrario` INT NOT NULL AUTO_INCREMENT,
  `idPolizaAgrario` INT NOT NULL,
  `fechaModificacion` DATETIME,
  `porcentajeAplicado` DOUBLE,
  `primaComercial` DOUBLE,
  `bonificacionRecargo` DOUBLE,
  `primaComercialNeta` DOUBLE,
  `recargoFLCCS` DOUBLE,
  `recargoPrima` DOUBLE,
  `subvencionENESA` DOUBLE,
  `subvencionCCAA` DOUBLE,
  `aCargoTomador` DOUBLE,
  `segunAgroSeguro` DOUBLE,
  `diferencia` DOUBLE,
  `idTipoModificacion` INT NOT NULL,
  `descuentoBonificacion` DOUBLE,
  `idLinea` INT NOT NULL,
  `totalPrevistas` DOUBLE,
  `previstasComisionSeltefen` DOUBLE,
  `previstasComisionAgente` DOUBLE,
  `previstasIncentivoAgente` DOUBLE,
  `previstasNIFNuevo` DOUBLE,
  `previstasTomadorPropio` DOUBLE,
  `previstasIncentivoSeltefen` DOUBLE,
  PRIMARY KEY (`idModificacionPolizasAgrario`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `movimientosbancarios` (
  `idMovimientoBancario` INT NOT NULL AUTO_INCREMENT,
  `idExtractoBancario` INT NOT NULL,
  `FechaOperacion` DATETIME NOT NULL,
  `FechaValor` DATETIME NOT NULL,
  `CodigoConcepto` LONGTEXT NOT NULL,
  `ConceptoPropio` LONGTEXT NOT NULL,
  `Importe` FLOAT NOT NULL,
  `NumeroDocumento` LONGTEXT NOT NULL,
  `ReferenciaBanco` LONGTEXT NOT NULL,
  `Detalle` LONGTEXT NOT NULL,
  `idConciliacion` INT,
  PRIMARY KEY (`idMovimientoBancario`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `movimientoscaja` (
  `idMovimiento` INT NOT NULL AUTO_INCREMENT,
  `idCaja` INT NOT NULL,
  `Importe` DOUBLE NOT NULL,
  `Fecha` DATETIME NOT NULL,
  `FechaCreacion` DATETIME NOT NULL,
  `idMovimientoCierre` INT,
  `idUsuario` INT,
  `FechaSupervision` DATETIME,
  `idUsuarioSupervisa` INT,
  `DocumentoPago` LONGTEXT,
  `Observaciones` LONGTEXT,
  `NumeroRecibo` LONGTEXT,
  `Tipo` INT NOT NULL,
  `idFacturaRecibida` INT,
  `SaldoAntesCierre` DOUBLE NOT NULL,
  PRIMARY KEY (`idMovimiento`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `municipios` (
  `CodigoMunicipio` VARCHAR(191) NOT NULL,
  `CodigoComarca` VARCHAR(191),
  `CodigoProvincia` VARCHAR(191),
  `Nombre` LONGTEXT,
  `DC` LONGTEXT,
  PRIMARY KEY (`CodigoMunicipio`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `notificaciones` (
  `idNotificacion` INT NOT NULL AUTO_INCREMENT,
  `Tipo` INT NOT NULL,
  `Descripcion` LONGTEXT NOT NULL,
  `FechaCreacion` DATETIME NOT NULL,
  `FechaNotificado` DATETIME,
  `idEntidad` INT NOT NULL,
  `TipoEntidad` INT NOT NULL,
  `idFichero` INT,
  PRIMARY KEY (`idNotificacion`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `pagosliquidacionescias` (
  `idPago` INT NOT NULL AUTO_INCREMENT,
  `FechaCreacion` DATETIME NOT NULL,
  `idCia` INT NOT NULL,
  `FechaPago` DATETIME,
  `idFicheroSEPA` INT,
  `idAsiento` INT,
  `idCorreo` INT,
  `ImporteLiquidaciones` DOUBLE NOT NULL,
  `ImporteRegularizacion` DOUBLE NOT NULL,
  `DescripcionRegularizacion` LONGTEXT,
  PRIMARY KEY (`idPago`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `pagossiniestros_eiac` (
  `idPago` INT NOT NULL AUTO_INCREMENT,
  `idSiniestroEIAC` INT,
  PRIMARY KEY (`idPago`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `pagostelematicos` (
  `idPagoTelematico` INT NOT NULL AUTO_INCREMENT,
  `idRecibo` INT,
  PRIMARY KEY (`idPagoTelematico`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `permisos` (
  `idPermiso` INT NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (`idPermiso`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `personasdecontactoagentes` (
  `idPersonaContacto` INT NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (`idPersonaContacto`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `personasdecontactocompanias` (
  `idPersonaContacto` INT NOT NULL AUTO_INCREMENT,
  `idCompania` INT,
  PRIMARY KEY (`idPersonaContacto`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `personasdecontactoentidades` (
  `idPersonaContacto` INT NOT NULL AUTO_INCREMENT,
  `idEntidad` INT,
  PRIMARY KEY (`idPersonaContacto`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `peticionescontrasena` (
  `idPeticion` INT NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (`idPeticion`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `peticionesverifactu` (
  `idPeticion` INT NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (`idPeticion`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `planeslineas` (
  `idPlanLineas` INT NOT NULL AUTO_INCREMENT,
  `planLinea` LONGTEXT,
  `descripcion` LONGTEXT,
  `anoContabilidad` INT,
  `trimestreContabilidad` INT,
  `idGrupo` INT,
  PRIMARY KEY (`idPlanLineas`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `plantillas` (
  `idPlantilla` INT NOT NULL AUTO_INCREMENT,
  `Codigo` LONGTEXT,
  `Descripcion` LONGTEXT,
  `idTipo` INT,
  `Observaciones` LONGTEXT,
  `idGrupo` INT,
  `Oculta` TINYINT(1),
  `TipoListado` TINYINT(1),
  `idPermiso` INT,
  `idFichero` INT,
  PRIMARY KEY (`idPlantilla`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `polizas_avant2` (
  `idPoliza` INT NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (`idPoliza`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `polizas_avant2_agente3` (
  `idPoliza` INT NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (`idPoliza`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `polizas_avant2_ramos` (
  `idPoliza` INT NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (`idPoliza`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `polizasagrario` (
  `idPolizaAgrario` INT NOT NULL AUTO_INCREMENT,
  `referenciaHP` LONGTEXT,
  `fechaPropuesta` DATETIME,
  `poliza` LONGTEXT,
  `fechaPoliza` DATETIME,
  `idPlanLinea` INT,
  `idColectivo` INT,
  `idAgente` INT,
  `idCia` INT,
  `idTomador` INT,
  `idAsegurado` INT,
  `idDomicilioAsegurado` INT,
  `hectareas` DOUBLE,
  `animales` INT,
  `descuentoBonificacion` DOUBLE,
  `directorio` LONGTEXT,
  `fraccionada` TINYINT(1),
  `porcentajeAplicado` FLOAT,
  `primaComercial` DOUBLE,
  `bonificacionRecargo` DOUBLE,
  `primaComercialNeta` DOUBLE,
  `recargoFLCCS` DOUBLE,
  `recargoPrima` DOUBLE,
  `subvencionENESA` DOUBLE,
  `subvencionCCAA` DOUBLE,
  `aCargoTomador` DOUBLE,
  `segunAgroSeguro` DOUBLE,
  `diferencia` DOUBLE,
  `observaciones` LONGTEXT,
  `gastoGestionInterna` DOUBLE,
  `comisionesIncentivoAgente` DOUBLE,
  `comisionesComisionAgente` DOUBLE,
  `comisionesIncentivoSeltefen` DOUBLE,
  `comisionesComisionSeltefen` DOUBLE,
  `comisionesNIFNuevo` DOUBLE,
  `comisionesTomadorPropio` DOUBLE,
  `totalComisiones` DOUBLE,
  `previstasIncentivoAgente` DOUBLE,
  `previstasComisionAgente` DOUBLE,
  `previstasIncentivoSeltefen` DOUBLE,
  `previstasComisionSeltefen` DOUBLE,
  `previstasNIFNuevo` DOUBLE,
  `previstasTomadorPropio` DOUBLE,
  `totalPrevistas` DOUBLE,
  `idSubagente` INT,
  `emailAsegurado` LONGTEXT,
  `telefono1Asegurado` LONGTEXT,
  `telefono2Asegurado` LONGTEXT,
  `anoContable` INT,
  `trimestreContable` INT,
  `agenciaCompania` LONGTEXT,
  `valorProduccion` DOUBLE,
  `superficie` DOUBLE,
  `IBAN` LONGTEXT,
  `IBAN2` LONGTEXT,
  `IBAN3` LONGTEXT,
  PRIMARY KEY (`idPolizaAgrario`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `polizassg` (
  `idPoliza` INT NOT NULL AUTO_INCREMENT,
  `NumeroPoliza` LONGTEXT,
  `NumeroSuplemento` INT NOT NULL,
  `FechaAlta` DATETIME,
  `FechaReciboCompania` DATETIME,
  `FechaVencimiento` DATETIME NOT NULL,
  `FechaBaja` DATETIME,
  `idCausaBaja` INT,
  `idCompania` INT NOT NULL,
  `idRamo` INT NOT NULL,
  `idSubagente` INT,
  `idDuracion` INT,
  `idTipoPago` INT,
  `idTipoCobro` INT,
  `Matricula` LONGTEXT,
  `BienesAsegurados` LONGTEXT,
  `Observaciones` LONGTEXT,
  `idFichero` INT,
  `idFicheroCompania` INT,
  `FechaEnvioCompania` DATETIME,
  `FechaEfecto` DATETIME NOT NULL,
  `idAgente` INT NOT NULL,
  `idModelo` INT,
  `idUsuario` INT,
  `FechaIncorporacionPropuesta` DATETIME,
  `RechazoSuplemento` TINYINT(1) NOT NULL,
  `idMultitarificador` INT,
  `Coberturas` LONGTEXT,
  `Garantias` LONGTEXT,
  `FechaMandato` DATETIME,
  `NumeroDirectorio` INT,
  `IBAN` LONGTEXT,
  `DescripcionSuplemento` LONGTEXT,
  `idSituacion` INT,
  `idFicheroPresupuesto` INT,
  `FechaAceptacionPresupuesto` DATETIME,
  `idOrigenPresupuesto` INT,
  `ReferenciaSeltefen` LONGTEXT,
  `FechaDocumentosSuplementoRevisado` DATETIME,
  `DocumentosPendientesSubir` INT,
  `DocumentosPendientesComprobar` INT,
  PRIMARY KEY (`idPoliza`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `procesos` (
  `idProceso` INT NOT NULL AUTO_INCREMENT,
  `Descripcion` LONGTEXT,
  `Accion` LONGTEXT,
  `idTipo` INT,
  `idSubtipo` INT,
  `idPermiso` INT,
  `idFichero` INT,
  `Observaciones` LONGTEXT,
  `Orden` INT,
  PRIMARY KEY (`idProceso`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `productos` (
  `idProducto` INT NOT NULL AUTO_INCREMENT,
  `Descripcion` LONGTEXT NOT NULL,
  `FechaBaja` DATETIME,
  `PrecioVenta` DOUBLE NOT NULL,
  `PrecioCosto` DOUBLE NOT NULL,
  `idUsuarioCreador` INT,
  `idUsuarioModificador` INT,
  `Observaciones` LONGTEXT,
  `FacturarComoVentaPorDefecto` TINYINT(1),
  `Codigo` LONGTEXT,
  `Tipo` INT NOT NULL,
  PRIMARY KEY (`idProducto`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `provincias` (
  `CodigoProvincia` VARCHAR(191) NOT NULL,
  `Nombre` LONGTEXT,
  PRIMARY KEY (`CodigoProvincia`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `ramos` (
  `idRamo` INT NOT NULL AUTO_INCREMENT,
  `Codigo` LONGTEXT,
  `Descripcion` LONGTEXT,
  `idFamilia` INT,
  PRIMARY KEY (`idRamo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `ramosdgs` (
  `idRamoDGS` INT NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (`idRamoDGS`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `ramosdgscompania` (
  `idRamoDGSCompania` INT NOT NULL AUTO_INCREMENT,
  `idCompania` INT,
  PRIMARY KEY (`idRamoDGSCompania`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `recibos` (
  `idRecibo` INT NOT NULL AUTO_INCREMENT,
  `NumeroRecibo` LONGTEXT,
  `idAgente` INT,
  `idSubagente` INT,
  `idReciboAsociado` INT,
  `idTipoPago` INT,
  `idRemesa` INT,
  `idDuracion` INT,
  `idTipo` INT NOT NULL,
  `FechaExpedicion` DATETIME,
  `FechaEfecto` DATETIME NOT NULL,
  `FechaVencimiento` DATETIME NOT NULL,
  `FechaPago` DATETIME,
  `FechaDevolucionBanco` DATETIME,
  `idCausaDevolucion` INT,
  `FechaBaja` DATETIME,
  `idCausaBaja` INT,
  `FechaFacturacion` DATETIME,
  `FechaCartaRemesaCobroDirecto` DATETIME,
  `FechaCartaDevuelto` DATETIME,
  `FechaCartaImperativoLegal` DATETIME,
  `FechaCartaAvisoAgente` DATETIME,
  `FechaCartaEnvioRecibo` DATETIME,
  `FechaImpresionTalon` DATETIME,
  `FechaImpresionRecibo` DATETIME,
  `Observaciones` LONGTEXT,
  `PrimaNeta` DOUBLE,
  `BonificacionORecargo` DOUBLE,
  `Consorcio` DOUBLE,
  `Impuesto` DOUBLE,
  `RecargoExterno` DOUBLE,
  `TotalRecibo` DOUBLE,
  `ComisionReciboPrimaNeta` DOUBLE,
  `PorcentajeReciboPrimaNeta` DOUBLE,
  `TotalComision` DOUBLE,
  `PorcentajeComisionAgente` DOUBLE,
  `ComisionAgente` DOUBLE,
  `ComisionSeltefenPrimaNeta` DOUBLE,
  `SeltefenRecargoExterno` DOUBLE,
  `SeltefenComisionConsorcio` DOUBLE,
  `SeltefenComisionTotal` DOUBLE,
  `IBAN` LONGTEXT,
  `idPoliza` INT NOT NULL,
  `BaseComisionAgente` DOUBLE,
  `PorcentajeBaseComisionAgente` DOUBLE,
  `PorcentajeComisionPrevista` DOUBLE,
  `ComisionPrevista` DOUBLE,
  `idSituacion` INT,
  `FechaRecepcionCia` DATETIME,
  `CodigoRecibo` LONGTEXT,
  `idUsuario` INT,
  `OrigenRecibo` INT,
  `idFicheroCompania` INT,
  `ComisionPrevistaSeltefen` DOUBLE,
  `Sobrecomision` DOUBLE,
  `Libre1` DOUBLE,
  `idAsientoFacturacion` INT,
  `idAsientoDevueltoBanco` INT,
  `FechaAsientoDevueltoBanco` DATETIME,
  `FechaModificacion` DATETIME,
  `FechaUltimaLiquidacionAgente` DATETIME,
  PRIMARY KEY (`idRecibo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `registrosactualizados` (
  `idRegistroActualizado` INT NOT NULL AUTO_INCREMENT,
  `idFichero` INT,
  PRIMARY KEY (`idRegistroActualizado`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `registrosverifactu` (
  `idRegistro` INT NOT NULL AUTO_INCREMENT,
  `idAplicacion` INT NOT NULL,
  `Estado` INT NOT NULL,
  `idRespuestaVerifactu` INT,
  `Operacion` INT,
  `TipoFactura` INT,
  `FechaGeneracion` DATETIME,
  `idRegistroAnterior` INT,
  `Huella` LONGTEXT,
  `FechaEncadenado` DATETIME,
  `ErrorVerifactu` LONGTEXT,
  `Aplicacion` INT,
  `OtrosDatos` LONGTEXT,
  `idRegistroCorreccion` INT,
  PRIMARY KEY (`idRegistro`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `regularizacion` (
  `idRegularizacion` INT NOT NULL AUTO_INCREMENT,
  `idPolizaAgrario` INT,
  PRIMARY KEY (`idRegularizacion`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `regularizacionespagosagentes` (
  `idRegularizacion` INT NOT NULL AUTO_INCREMENT,
  `FechaCreacion` DATETIME,
  `idRecibo` INT,
  `idLiquidacionAgente` INT,
  `idliquidacionesagenterecibo` INT,
  PRIMARY KEY (`idRegularizacion`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `remesas` (
  `idRemesa` INT NOT NULL AUTO_INCREMENT,
  `Fecha` DATETIME,
  `idAsiento` INT,
  `idFichero` INT,
  PRIMARY KEY (`idRemesa`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `seriesfacturas` (
  `idSerieFactura` INT NOT NULL AUTO_INCREMENT,
  `Serie` LONGTEXT,
  PRIMARY KEY (`idSerieFactura`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `sesiones` (
  `idSesion` INT NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (`idSesion`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `siniestros` (
  `idSiniestro` INT NOT NULL AUTO_INCREMENT,
  `idPoliza` INT NOT NULL,
  `ReferenciaCompania` LONGTEXT,
  `idCulpa` INT,
  `FechaAccidente` DATETIME,
  `idTramitacion` INT,
  `FechaCierre` DATETIME,
  `PendienteDeCobro` TINYINT(1) NOT NULL,
  `CantidadPagarSeltefen` DOUBLE,
  `idEntidadContrario` INT,
  `DanosCliente` LONGTEXT,
  `DanosContrario` LONGTEXT,
  `idEntidadTaller` INT,
  `Observaciones` LONGTEXT,
  `MatriculaContrario` LONGTEXT,
  `ReferenciaSeltefenHP` LONGTEXT,
  `DescripcionSiniestro` LONGTEXT,
  `NumeroPolizaContrario` LONGTEXT,
  `BienContrario` LONGTEXT,
  `FechaAlta` DATETIME,
  `BienesAsegurados` LONGTEXT,
  `FechaProximoRecordatorio` DATETIME,
  `CiaContrario` LONGTEXT,
  `idUsuarioCreador` INT,
  `idUsuarioModificador` INT,
  `FechaModificacion` DATETIME,
  PRIMARY KEY (`idSiniestro`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `siniestros_eiac` (
  `idSiniestroEIAC` INT NOT NULL AUTO_INCREMENT,
  `idSiniestro` INT,
  `idPoliza` INT,
  `NumeroPoliza` LONGTEXT NOT NULL,
  `NumeroSuplemento` LONGTEXT,
  `idFicheroCompania` INT,
  `idSiniestroEntidad` LONGTEXT NOT NULL,
  `FechaDeclaracion` DATETIME NOT NULL,
  `FechaOcurrencia` DATETIME NOT NULL,
  `PosicionSiniestro` INT NOT NULL,
  `DescripcionSiniestro` LONGTEXT NOT NULL,
  `TipologiaSiniestro` INT NOT NULL,
  `ImporteIndemnizacion` DOUBLE,
  `ImporteReserva` DOUBLE,
  `idLugarSiniestro` INT,
  `idCompania` INT NOT NULL,
  `SituacionSeltefen` INT,
  `FechaSituacion` DATETIME,
  `idUsuarioSituacion` INT,
  PRIMARY KEY (`idSiniestroEIAC`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `subagentes` (
  `idSubagente` INT NOT NULL AUTO_INCREMENT,
  `Codigo` LONGTEXT,
  `Nombre` LONGTEXT,
  `Clave` LONGTEXT,
  `CodigoPostal` LONGTEXT,
  `Telefono` LONGTEXT,
  `Email` LONGTEXT,
  `idAgente` INT NOT NULL,
  `CodigoMunicipio` VARCHAR(191),
  `FechaBaja` DATETIME,
  `idSuborganizacion` BIGINT,
  `codigoUsuarioAvant2` LONGTEXT,
  `contrasenaAvant2` LONGTEXT,
  `idUsuarioRelacionado` INT,
  `MapeoCaser` LONGTEXT,
  `MapeoAllianz` LONGTEXT,
  `MapeoPelayo` LONGTEXT,
  `hashContrasena` LONGTEXT,
  PRIMARY KEY (`idSubagente`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `tiposgestionsiniestros` (
  `idTipoGestionSiniestro` INT NOT NULL AUTO_INCREMENT,
  `Codigo` LONGTEXT,
  `Descripcion` LONGTEXT,
  `idClase` INT,
  `idDestinatario` INT,
  `Observaciones` LONGTEXT,
  `idFichero` INT,
  `TienePlantilla` TINYINT(1) NOT NULL,
  PRIMARY KEY (`idTipoGestionSiniestro`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE `usuarios` (
  `idUsuario` INT NOT NULL AUTO_INCREMENT,
  `email` LONGTEXT,
  `idGrupo` INT,
  `idGrupoBD` INT,
  `Nombre` LONGTEXT,
  PRIMARY KEY (`idUsuario`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
ALTER TABLE `conexionesbd` ADD CONSTRAINT `fk_Conexionesbd_Grupobd` FOREIGN KEY (`idgrupobd`) REFERENCES `grupobd` (`idGrupoBD`);
ALTER TABLE `documentosvarios` ADD CONSTRAINT `fk_DocumentosVarios_estado` FOREIGN KEY (`idEstado`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `documentosvarios` ADD CONSTRAINT `fk_DocumentosVarios_ficheros` FOREIGN KEY (`idFichero`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `documentosvarios` ADD CONSTRAINT `fk_DocumentosVarios_tipo` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `documentosvarios` ADD CONSTRAINT `fk_DocumentosVarios_usuario` FOREIGN KEY (`idUsuarioRevisor`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `accionessiniestros_eiac` ADD CONSTRAINT `fk_FK_accionessiniestroseiac_siniestroseiac` FOREIGN KEY (`idSiniestroEIAC`) REFERENCES `siniestros_eiac` (`idSiniestroEIAC`);
ALTER TABLE `entidades_tokens` ADD CONSTRAINT `fk_FK_idEntidad` FOREIGN KEY (`idEntidad`) REFERENCES `entidades` (`idEntidad`);
ALTER TABLE `avant2__sso` ADD CONSTRAINT `fk_FK_idSubagente` FOREIGN KEY (`idSubagente`) REFERENCES `subagentes` (`idSubagente`);
ALTER TABLE `gruposusuarios` ADD CONSTRAINT `fk_GrupoUsuarios_GrupoMenus` FOREIGN KEY (`idGrupoMenu`) REFERENCES `gruposmenus` (`idGruposMenus`);
ALTER TABLE `menus` ADD CONSTRAINT `fk_Menus_GruposMenus` FOREIGN KEY (`idGruposMenus`) REFERENCES `gruposmenus` (`idGruposMenus`);
ALTER TABLE `usuarios` ADD CONSTRAINT `fk_Usuarios_Grupobd` FOREIGN KEY (`idGrupoBD`) REFERENCES `grupobd` (`idGrupoBD`);
ALTER TABLE `usuarios` ADD CONSTRAINT `fk_Usuarios_GruposUsuarios` FOREIGN KEY (`idGrupo`) REFERENCES `gruposusuarios` (`idGrupo`);
ALTER TABLE `actassiniestrosagrario` ADD CONSTRAINT `fk_actassiniestrosagrario_enumeraciones` FOREIGN KEY (`idCausaSiniestro`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `actassiniestrosagrario` ADD CONSTRAINT `fk_actassiniestrosagrario_polizasagrario` FOREIGN KEY (`idPolizaAgrario`) REFERENCES `polizasagrario` (`idPolizaAgrario`);
ALTER TABLE `agentes` ADD CONSTRAINT `fk_agentes_direcciones` FOREIGN KEY (`idDireccion`) REFERENCES `direcciones` (`idDireccion`);
ALTER TABLE `agrupacionrecibossepa` ADD CONSTRAINT `fk_agruparrecibossepa_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `amortizacionrecibos` ADD CONSTRAINT `fk_amortizacionesrecibos_recibos` FOREIGN KEY (`idRecibo`) REFERENCES `recibos` (`idRecibo`);
ALTER TABLE `amortizacionrecibos` ADD CONSTRAINT `fk_amortizacionrecibos_empresa` FOREIGN KEY (`idEmpresa`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `amortizacionrecibos` ADD CONSTRAINT `fk_amortizacionrecibos_motivobaja` FOREIGN KEY (`idMotivoBaja`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `apuntes` ADD CONSTRAINT `fk_apuntes_asientos` FOREIGN KEY (`idAsiento`) REFERENCES `asientos` (`idAsiento`);
ALTER TABLE `apuntes` ADD CONSTRAINT `fk_apuntes_conceptosapuntes` FOREIGN KEY (`idConcepto`) REFERENCES `conceptosapuntes` (`idConcepto`);
ALTER TABLE `apuntes` ADD CONSTRAINT `fk_apuntes_conciliacionesbancarias` FOREIGN KEY (`idConciliacion`) REFERENCES `conciliacionesbancarias` (`idconciliacion`);
ALTER TABLE `apuntes` ADD CONSTRAINT `fk_apuntes_cuentas` FOREIGN KEY (`idCuenta`) REFERENCES `cuentas` (`idCuenta`);
ALTER TABLE `apuntesmodelo` ADD CONSTRAINT `fk_apuntesmodelos_asientosmodelos` FOREIGN KEY (`idAsientoModelo`) REFERENCES `asientosmodelos` (`idAsientoModelo`);
ALTER TABLE `apuntesmodelo` ADD CONSTRAINT `fk_apuntesmodelos_conceptosapuntes` FOREIGN KEY (`idConcepto`) REFERENCES `conceptosapuntes` (`idConcepto`);
ALTER TABLE `aplicacionesasientos` ADD CONSTRAINT `fk_asientos1` FOREIGN KEY (`idAsiento`) REFERENCES `asientos` (`idAsiento`);
ALTER TABLE `asientos` ADD CONSTRAINT `fk_asientos_asientosmodelo` FOREIGN KEY (`idAsientoModelo`) REFERENCES `asientosmodelos` (`idAsientoModelo`);
ALTER TABLE `asientos` ADD CONSTRAINT `fk_asientos_ejercicioscontables` FOREIGN KEY (`idEjercicio`) REFERENCES `ejercicioscontables` (`idEjercicio`);
ALTER TABLE `asientosmodelos` ADD CONSTRAINT `fk_asientosmodelos_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `autorizacionesgrupos` ADD CONSTRAINT `fk_autorizacionesgrupos_gruposusuarios` FOREIGN KEY (`idGrupo`) REFERENCES `gruposusuarios` (`idGrupo`);
ALTER TABLE `autorizacionesgrupos` ADD CONSTRAINT `fk_autorizacionesgrupos_permisos` FOREIGN KEY (`idPermiso`) REFERENCES `permisos` (`idPermiso`);
ALTER TABLE `cajas` ADD CONSTRAINT `fk_cajas_permisos` FOREIGN KEY (`idPermiso`) REFERENCES `permisos` (`idPermiso`);
ALTER TABLE `celdasinformescontables` ADD CONSTRAINT `fk_celdasinformescontables_informescontables` FOREIGN KEY (`idInformeContable`) REFERENCES `informescontables` (`idInforme`);
ALTER TABLE `comarcas` ADD CONSTRAINT `fk_comarcas_provincias` FOREIGN KEY (`CodigoProvincia`) REFERENCES `provincias` (`CodigoProvincia`);
ALTER TABLE `comisionesagentes` ADD CONSTRAINT `fk_comisionesagentes_agentes` FOREIGN KEY (`idAgente`) REFERENCES `agentes` (`idAgente`);
ALTER TABLE `comisionesagentes` ADD CONSTRAINT `fk_comisionesagentes_compañias` FOREIGN KEY (`idCompania`) REFERENCES `companias` (`idCompania`);
ALTER TABLE `comisionesagentes` ADD CONSTRAINT `fk_comisionesagentes_ramos` FOREIGN KEY (`idRamo`) REFERENCES `ramos` (`idRamo`);
ALTER TABLE `comisionescompanias` ADD CONSTRAINT `fk_comisionescompanias_companias` FOREIGN KEY (`idCompania`) REFERENCES `companias` (`idCompania`);
ALTER TABLE `comisionescompanias` ADD CONSTRAINT `fk_comisionescompañias_ramos` FOREIGN KEY (`idRamo`) REFERENCES `ramos` (`idRamo`);
ALTER TABLE `comisionlineacompania` ADD CONSTRAINT `fk_comisionlineacompania_compania` FOREIGN KEY (`idCompania`) REFERENCES `companias` (`idCompania`);
ALTER TABLE `companias` ADD CONSTRAINT `fk_compañias_direcciones` FOREIGN KEY (`idDireccion`) REFERENCES `direcciones` (`idDireccion`);
ALTER TABLE `companias` ADD CONSTRAINT `fk_compañias_formacobro` FOREIGN KEY (`idTipoCobro`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `companias` ADD CONSTRAINT `fk_compañias_tiporedondeo` FOREIGN KEY (`idTipoRedondeo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `companias` ADD CONSTRAINT `fk_compañias_usuariorevisor` FOREIGN KEY (`idUsuarioRevisor`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `conciliacionesbancarias` ADD CONSTRAINT `fk_conciliacionesbancaras_cajas` FOREIGN KEY (`idCaja`) REFERENCES `cajas` (`idCaja`);
ALTER TABLE `conciliacionesbancarias` ADD CONSTRAINT `fk_conciliacionesbancarias_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `correos` ADD CONSTRAINT `fk_correos_cuentas` FOREIGN KEY (`idcuenta`) REFERENCES `cuentascorreo` (`idCuenta`);
ALTER TABLE `correos` ADD CONSTRAINT `fk_correos_ficheros` FOREIGN KEY (`idFicheroAdjunto`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `codigospostales` ADD CONSTRAINT `fk_cp_municipios` FOREIGN KEY (`CodigoMunicipio`) REFERENCES `municipios` (`CodigoMunicipio`);
ALTER TABLE `cuentas` ADD CONSTRAINT `fk_cuentas_ejercicioscontables` FOREIGN KEY (`idEjercicio`) REFERENCES `ejercicioscontables` (`idEjercicio`);
ALTER TABLE `cuentas` ADD CONSTRAINT `fk_cuentas_enumeraciones_01_Empresa` FOREIGN KEY (`idEmpresaAmortizacion`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `cuentasceldasinformescontables` ADD CONSTRAINT `fk_cuentasceldasinformescontables_celdasinformescontables` FOREIGN KEY (`idCelda`) REFERENCES `celdasinformescontables` (`idCelda`);
ALTER TABLE `departamentos` ADD CONSTRAINT `fk_departamentos_usuarios` FOREIGN KEY (`idUsuarioResponsable`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `departamentoscontactocompanias` ADD CONSTRAINT `fk_departamentoscontactoscompania_compania` FOREIGN KEY (`idCompania`) REFERENCES `companias` (`idCompania`);
ALTER TABLE `departamentoscontactocompanias` ADD CONSTRAINT `fk_departamentoscontactoscompanias_EnumeracionesDepartamentos` FOREIGN KEY (`idDepartamento`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `departamentosmiembros` ADD CONSTRAINT `fk_departamentosmiembros1` FOREIGN KEY (`idPuesto`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `departamentosmiembros` ADD CONSTRAINT `fk_departamentosmiembros_departamentos` FOREIGN KEY (`idDepartamento`) REFERENCES `departamentos` (`idDepartamentos`);
ALTER TABLE `departamentosmiembros` ADD CONSTRAINT `fk_departamentosmiembros_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `destinos` ADD CONSTRAINT `fk_destinos_liquidacionesviajes` FOREIGN KEY (`idLiquidacionViaje`) REFERENCES `liquidacionesviajes` (`idLiquidacionesViajes`);
ALTER TABLE `detallesagrupacionrecibossepa` ADD CONSTRAINT `fk_detallesagrupacionrecibossepa_agrupacionrecibossepa` FOREIGN KEY (`idAgrupacionRecibosSepa`) REFERENCES `agrupacionrecibossepa` (`idagrupacionrecibossepa`);
ALTER TABLE `detallesagrupacionrecibossepa` ADD CONSTRAINT `fk_detallesagrupacionrecibossepa_recibos` FOREIGN KEY (`idRecibo`) REFERENCES `recibos` (`idRecibo`);
ALTER TABLE `detallesamortizacionrecibos` ADD CONSTRAINT `fk_detallesamortizacionrecibos_amortizacionrecibos` FOREIGN KEY (`idAmortizacion`) REFERENCES `amortizacionrecibos` (`idAmortizacion`);
ALTER TABLE `detallesfacturas` ADD CONSTRAINT `fk_detallesfacturas_facturas` FOREIGN KEY (`idFactura`) REFERENCES `facturas` (`idFactura`);
ALTER TABLE `detallesfacturas` ADD CONSTRAINT `fk_detallesfacturas_ficheros` FOREIGN KEY (`idDetalleRTF`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `detallesfacturas` ADD CONSTRAINT `fk_detallesfacturas_productos` FOREIGN KEY (`idProducto`) REFERENCES `productos` (`idProducto`);
ALTER TABLE `detallesfacturas` ADD CONSTRAINT `fk_detallesfacturas_tiposiva` FOREIGN KEY (`idTipoIVA`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `detallesfacturasrecibidas` ADD CONSTRAINT `fk_detallesfacturasrecibidas_facturasrecibidas` FOREIGN KEY (`idFactura`) REFERENCES `facturasrecibidas` (`idFactura`);
ALTER TABLE `direcciones` ADD CONSTRAINT `fk_direcciones_entidades` FOREIGN KEY (`idEntidad`) REFERENCES `entidades` (`idEntidad`);
ALTER TABLE `direcciones` ADD CONSTRAINT `fk_direcciones_municipios` FOREIGN KEY (`CodigoMunicipio`) REFERENCES `municipios` (`CodigoMunicipio`);
ALTER TABLE `direcciones` ADD CONSTRAINT `fk_direcciones_tipos` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `documentosasolicitar` ADD CONSTRAINT `fk_documentosasolicitar_ramos` FOREIGN KEY (`idRamo`) REFERENCES `ramos` (`idRamo`);
ALTER TABLE `documentosasolicitar` ADD CONSTRAINT `fk_documentosasolicitar_tipo` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `documentospolizassg` ADD CONSTRAINT `fk_documentospolizas_01_usuarios` FOREIGN KEY (`idUsuarioComprueba`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `documentospolizassg` ADD CONSTRAINT `fk_documentospolizas_02_usuarios` FOREIGN KEY (`idUsuarioAdjuntaFichero`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `documentospolizassg` ADD CONSTRAINT `fk_documentospolizas_correos` FOREIGN KEY (`idCorreoSeltefen`) REFERENCES `correos` (`idcorreo`);
ALTER TABLE `documentospolizassg` ADD CONSTRAINT `fk_documentospolizas_documentosasolicitar` FOREIGN KEY (`idDocumentoASolicitar`) REFERENCES `documentosasolicitar` (`idDocumento`);
ALTER TABLE `documentospolizassg` ADD CONSTRAINT `fk_documentospolizas_ficheos` FOREIGN KEY (`idFichero`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `documentospolizassg` ADD CONSTRAINT `fk_documentospolizas_polizassg` FOREIGN KEY (`idPoliza`) REFERENCES `polizassg` (`idPoliza`);
ALTER TABLE `documentospolizassg` ADD CONSTRAINT `fk_documentospolizas_recibos` FOREIGN KEY (`idRecibo`) REFERENCES `recibos` (`idRecibo`);
ALTER TABLE `documentospolizasagrario` ADD CONSTRAINT `fk_documentospolizasagrario1` FOREIGN KEY (`idPoliza`) REFERENCES `polizasagrario` (`idPolizaAgrario`);
ALTER TABLE `documentospolizasagrario` ADD CONSTRAINT `fk_documentospolizasagrario_ficheros` FOREIGN KEY (`idFichero`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `documentospolizasagrario` ADD CONSTRAINT `fk_documentospolizasagrario_usuarios` FOREIGN KEY (`idUsuarioAdjuntaFichero`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `documentossiniestros` ADD CONSTRAINT `fk_documentossiniestros_siniestros` FOREIGN KEY (`idSiniestro`) REFERENCES `siniestros` (`idSiniestro`);
ALTER TABLE `ejercicioscontables` ADD CONSTRAINT `fk_ejercicioscontables_empresascontables` FOREIGN KEY (`idEmpresa`) REFERENCES `empresascontables` (`idEmpresaContable`);
ALTER TABLE `entidades` ADD CONSTRAINT `fk_entidades_DireccionPrincipal` FOREIGN KEY (`idDireccionPrincipal`) REFERENCES `direcciones` (`idDireccion`);
ALTER TABLE `entidades` ADD CONSTRAINT `fk_entidades_TipoPagoEnumeraciones` FOREIGN KEY (`idTipoPago`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `entidades` ADD CONSTRAINT `fk_entidades_sexoEnumeraciones` FOREIGN KEY (`idSexo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `entidadespolizas` ADD CONSTRAINT `fk_entidadespolizas_direccion` FOREIGN KEY (`idDireccion`) REFERENCES `direcciones` (`idDireccion`);
ALTER TABLE `entidadespolizas` ADD CONSTRAINT `fk_entidadespolizas_entidades` FOREIGN KEY (`idEntidad`) REFERENCES `entidades` (`idEntidad`);
ALTER TABLE `entidadespolizas` ADD CONSTRAINT `fk_entidadespolizas_polizassg` FOREIGN KEY (`idPoliza`) REFERENCES `polizassg` (`idPoliza`);
ALTER TABLE `entidadesrelacionadas` ADD CONSTRAINT `fk_entidadesrelacionadas_01_entidadespadre` FOREIGN KEY (`idEntidadPadre`) REFERENCES `entidades` (`idEntidad`);
ALTER TABLE `entidadesrelacionadas` ADD CONSTRAINT `fk_entidadesrelacionadas_02_entidadeshijo` FOREIGN KEY (`idEntidadHijo`) REFERENCES `entidades` (`idEntidad`);
ALTER TABLE `enumeraciones` ADD CONSTRAINT `fk_enumeraciones_gruposenumeraciones` FOREIGN KEY (`idGrupoEnumeracion`) REFERENCES `gruposenumeraciones` (`idGrupoEnumeracion`);
ALTER TABLE `excepcionesciasramos` ADD CONSTRAINT `fk_excepcionesciasramos_companias` FOREIGN KEY (`idCompania`) REFERENCES `companias` (`idCompania`);
ALTER TABLE `excepcionesciasramos` ADD CONSTRAINT `fk_excepcionesciasramos_ramos` FOREIGN KEY (`idRamo`) REFERENCES `ramos` (`idRamo`);
ALTER TABLE `expedientesagentes` ADD CONSTRAINT `fk_expedientesagentes_agentes` FOREIGN KEY (`idAgente`) REFERENCES `agentes` (`idAgente`);
ALTER TABLE `expedientesagentes` ADD CONSTRAINT `fk_expedientesagentes_ficheros` FOREIGN KEY (`idFichero`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `expedientesagentes` ADD CONSTRAINT `fk_expedientesagentes_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `expedientespolizas` ADD CONSTRAINT `fk_expedientespolizas_enumeraciones` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `expedientespolizas` ADD CONSTRAINT `fk_expedientespolizas_polizassg` FOREIGN KEY (`idPoliza`) REFERENCES `polizassg` (`idPoliza`);
ALTER TABLE `expedientesrecibos` ADD CONSTRAINT `fk_expedientesrecibos_enumeraciones` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `expedientesrecibos` ADD CONSTRAINT `fk_expedientesrecibos_recibos` FOREIGN KEY (`idRecibo`) REFERENCES `recibos` (`idRecibo`);
ALTER TABLE `extractosbancarios` ADD CONSTRAINT `fk_extracto_cajas` FOREIGN KEY (`idCaja`) REFERENCES `cajas` (`idCaja`);
ALTER TABLE `extractosbancarios` ADD CONSTRAINT `fk_extracto_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `facturas` ADD CONSTRAINT `fk_facturas_DatosOriginales` FOREIGN KEY (`idDatosClienteOriginal`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `facturas` ADD CONSTRAINT `fk_facturas_clientes` FOREIGN KEY (`idCliente`) REFERENCES `entidades` (`idEntidad`);
ALTER TABLE `facturas` ADD CONSTRAINT `fk_facturas_municipios` FOREIGN KEY (`CodigoMunicipio`) REFERENCES `municipios` (`CodigoMunicipio`);
ALTER TABLE `facturas` ADD CONSTRAINT `fk_facturas_paises` FOREIGN KEY (`idPais`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `facturas` ADD CONSTRAINT `fk_facturas_seriesfacturas` FOREIGN KEY (`idSerieFactura`) REFERENCES `seriesfacturas` (`idSerieFactura`);
ALTER TABLE `facturas` ADD CONSTRAINT `fk_facturas_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `facturasrecibidas` ADD CONSTRAINT `fk_facturasrecibidas_DatosOriginales` FOREIGN KEY (`idDatosProveedorOriginal`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `facturasrecibidas` ADD CONSTRAINT `fk_facturasrecibidas_ficheros` FOREIGN KEY (`idFichero`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `facturasrecibidas` ADD CONSTRAINT `fk_facturasrecibidas_proveedores` FOREIGN KEY (`idProveedor`) REFERENCES `entidades` (`idEntidad`);
ALTER TABLE `facturasrecibidas` ADD CONSTRAINT `fk_facturasrecibidas_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `ficheros` ADD CONSTRAINT `fk_ficheros_tipo` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `ficherosadjuntos` ADD CONSTRAINT `fk_ficherosadjuntos_correos` FOREIGN KEY (`idCorreo`) REFERENCES `correos` (`idcorreo`);
ALTER TABLE `ficherosadjuntos` ADD CONSTRAINT `fk_ficherosadjuntos_ficheros` FOREIGN KEY (`idFichero`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `ficheroscompanias` ADD CONSTRAINT `fk_ficheroscompanias_companias` FOREIGN KEY (`idCompania`) REFERENCES `companias` (`idCompania`);
ALTER TABLE `ficheroscompanias` ADD CONSTRAINT `fk_ficheroscompanias_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `actualizacionessiniestros_eiac` ADD CONSTRAINT `fk_fk_actualizacionessiniestors_usuarios` FOREIGN KEY (`idUsuarioVisto`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `actualizacionessiniestros_eiac` ADD CONSTRAINT `fk_fk_actualizacionessiniestros_ficheroscompania` FOREIGN KEY (`idFicheroCompania`) REFERENCES `ficheroscompanias` (`idFichero`);
ALTER TABLE `actualizacionessiniestros_eiac` ADD CONSTRAINT `fk_fk_actualizacionessiniestroseiac_siniestroseiac` FOREIGN KEY (`idSiniestroEIAC`) REFERENCES `siniestros_eiac` (`idSiniestroEIAC`);
ALTER TABLE `estadossiniestros_eiac` ADD CONSTRAINT `fk_fk_estadossiniestroseiac_siniestroseiac` FOREIGN KEY (`idSiniestroEIAC`) REFERENCES `siniestros_eiac` (`idSiniestroEIAC`);
ALTER TABLE `expedientessiniestros_eiac` ADD CONSTRAINT `fk_fk_expedientessiniestroseiac_siniestroseiac` FOREIGN KEY (`idSiniestroEIAC`) REFERENCES `siniestros_eiac` (`idSiniestroEIAC`);
ALTER TABLE `pagossiniestros_eiac` ADD CONSTRAINT `fk_fk_pagossiniestroseiac_siniestroseiac` FOREIGN KEY (`idSiniestroEIAC`) REFERENCES `siniestros_eiac` (`idSiniestroEIAC`);
ALTER TABLE `siniestros_eiac` ADD CONSTRAINT `fk_fk_siniestoreseiac_companias` FOREIGN KEY (`idCompania`) REFERENCES `companias` (`idCompania`);
ALTER TABLE `siniestros_eiac` ADD CONSTRAINT `fk_fk_siniestroseac_direcciones` FOREIGN KEY (`idLugarSiniestro`) REFERENCES `direcciones` (`idDireccion`);
ALTER TABLE `siniestros_eiac` ADD CONSTRAINT `fk_fk_siniestroseiac_ficheroscompania` FOREIGN KEY (`idFicheroCompania`) REFERENCES `ficheroscompanias` (`idFichero`);
ALTER TABLE `siniestros_eiac` ADD CONSTRAINT `fk_fk_siniestroseiac_polizassg` FOREIGN KEY (`idPoliza`) REFERENCES `polizassg` (`idPoliza`);
ALTER TABLE `siniestros_eiac` ADD CONSTRAINT `fk_fk_siniestroseiac_siniestros` FOREIGN KEY (`idSiniestro`) REFERENCES `siniestros` (`idSiniestro`);
ALTER TABLE `siniestros_eiac` ADD CONSTRAINT `fk_fk_siniestroseiac_usuarios` FOREIGN KEY (`idUsuarioSituacion`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `gestionespolizasagrario` ADD CONSTRAINT `fk_gestionespolizasagrario_01_tipos` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `gestionespolizasagrario` ADD CONSTRAINT `fk_gestionespolizasagrario_gestionesvarias` FOREIGN KEY (`idGestionVarias`) REFERENCES `gestionesvarias` (`idGestionVarias`);
ALTER TABLE `gestionespolizasagrario` ADD CONSTRAINT `fk_gestionespolizasagrario_polizasagrario` FOREIGN KEY (`idPoliza`) REFERENCES `polizasagrario` (`idPolizaAgrario`);
ALTER TABLE `gestionespolizasagrario` ADD CONSTRAINT `fk_gestionespolizasagrario_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `gestionespolizassg` ADD CONSTRAINT `fk_gestionespolizassg_01_tipos` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `gestionespolizassg` ADD CONSTRAINT `fk_gestionespolizassg_gestionesvarias` FOREIGN KEY (`idGestionVarias`) REFERENCES `gestionesvarias` (`idGestionVarias`);
ALTER TABLE `gestionespolizassg` ADD CONSTRAINT `fk_gestionespolizassg_recibos` FOREIGN KEY (`idPoliza`) REFERENCES `polizassg` (`idPoliza`);
ALTER TABLE `gestionespolizassg` ADD CONSTRAINT `fk_gestionespolizassg_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `gestionesrecibos` ADD CONSTRAINT `fk_gestionesrecibos_correos` FOREIGN KEY (`idCorreo`) REFERENCES `correos` (`idcorreo`);
ALTER TABLE `gestionesrecibos` ADD CONSTRAINT `fk_gestionesrecibos_ficheros` FOREIGN KEY (`idFichero`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `gestionesrecibos` ADD CONSTRAINT `fk_gestionesrecibos_mensajes` FOREIGN KEY (`idMensaje`) REFERENCES `mensajes` (`idMensaje`);
ALTER TABLE `gestionesrecibos` ADD CONSTRAINT `fk_gestionesrecibos_recibos` FOREIGN KEY (`idRecibo`) REFERENCES `recibos` (`idRecibo`);
ALTER TABLE `gestionesrecibos` ADD CONSTRAINT `fk_gestionesrecibos_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `gestionessiniestros` ADD CONSTRAINT `fk_gestionessiniestros_ficheros` FOREIGN KEY (`idFichero`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `gestionessiniestros` ADD CONSTRAINT `fk_gestionessiniestros_siniestros` FOREIGN KEY (`idSiniestro`) REFERENCES `siniestros` (`idSiniestro`);
ALTER TABLE `gestionessiniestros` ADD CONSTRAINT `fk_gestionessiniestros_tiposgestionsiniestros` FOREIGN KEY (`idTipo`) REFERENCES `tiposgestionsiniestros` (`idTipoGestionSiniestro`);
ALTER TABLE `gestionessiniestros` ADD CONSTRAINT `fk_gestionessiniestros_usuariocreador` FOREIGN KEY (`idUsuarioCreador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `gestionessiniestros` ADD CONSTRAINT `fk_gestionessiniestros_usuariomodificador` FOREIGN KEY (`idUsuarioModificador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `gestionesvarias` ADD CONSTRAINT `fk_gestionesvarias_correos` FOREIGN KEY (`idcorreo`) REFERENCES `correos` (`idcorreo`);
ALTER TABLE `gestionesvarias` ADD CONSTRAINT `fk_gestionesvarias_ficheros` FOREIGN KEY (`idFichero`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `historicocomisiones` ADD CONSTRAINT `fk_historicoComisiones_agente` FOREIGN KEY (`idCodigoAgente`) REFERENCES `agentes` (`idAgente`);
ALTER TABLE `historicocomisiones` ADD CONSTRAINT `fk_historicomisiones_polizasagrario` FOREIGN KEY (`idPolizaAgrario`) REFERENCES `polizasagrario` (`idPolizaAgrario`);
ALTER TABLE `incentivos` ADD CONSTRAINT `fk_incentivos_agentes` FOREIGN KEY (`idAgente`) REFERENCES `agentes` (`idAgente`);
ALTER TABLE `incentivos` ADD CONSTRAINT `fk_incentivos_companias` FOREIGN KEY (`idCompania`) REFERENCES `companias` (`idCompania`);
ALTER TABLE `informescontables` ADD CONSTRAINT `fk_informescontables_ficheros` FOREIGN KEY (`idFichero`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `liquidacionesagentes` ADD CONSTRAINT `fk_liquidacioensagentes_seriesfacturas` FOREIGN KEY (`idSerieFactura`) REFERENCES `seriesfacturas` (`idSerieFactura`);
ALTER TABLE `liquidacionesagenterecibos` ADD CONSTRAINT `fk_liquidacionesagenterecibos_liquidacionesagente` FOREIGN KEY (`idLiquidacionesAgente`) REFERENCES `liquidacionesagentes` (`idLiquidacionAgente`);
ALTER TABLE `liquidacionesagenterecibos` ADD CONSTRAINT `fk_liquidacionesagenterecibos_recibos` FOREIGN KEY (`idRecibo`) REFERENCES `recibos` (`idRecibo`);
ALTER TABLE `liquidacionesagentes` ADD CONSTRAINT `fk_liquidacionesagentes_agentes` FOREIGN KEY (`idAgente`) REFERENCES `agentes` (`idAgente`);
ALTER TABLE `liquidacionesagentes` ADD CONSTRAINT `fk_liquidacionesagentes_asientos` FOREIGN KEY (`idAsiento`) REFERENCES `asientos` (`idAsiento`);
ALTER TABLE `liquidacionesagentes` ADD CONSTRAINT `fk_liquidacionesagentes_correos` FOREIGN KEY (`IdCorreo`) REFERENCES `correos` (`idcorreo`);
ALTER TABLE `liquidacionesagentes` ADD CONSTRAINT `fk_liquidacionesagentes_ficheros` FOREIGN KEY (`idFicheroSEPA`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `liquidacionesagentes` ADD CONSTRAINT `fk_liquidacionesagentes_liquidacionrectificativa` FOREIGN KEY (`idLiquidacionRectificativa`) REFERENCES `liquidacionesagentes` (`idLiquidacionAgente`);
ALTER TABLE `liquidacionesagentes` ADD CONSTRAINT `fk_liquidacionesagentes_tipo` FOREIGN KEY (`idTipoLiquidacion`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `liquidacionesagenterecibos` ADD CONSTRAINT `fk_liquidacionesagentesrecibos_regularizacionespagoagentes` FOREIGN KEY (`idRegularizacion`) REFERENCES `regularizacionespagosagentes` (`idRegularizacion`);
ALTER TABLE `liquidacionescompanias` ADD CONSTRAINT `fk_liquidacionescompanias_asientos` FOREIGN KEY (`idAsiento`) REFERENCES `asientos` (`idAsiento`);
ALTER TABLE `liquidacionescompanias` ADD CONSTRAINT `fk_liquidacionescompanias_pagosliquidacionescia` FOREIGN KEY (`idPagoLiquidacionCia`) REFERENCES `pagosliquidacionescias` (`idPago`);
ALTER TABLE `liquidacionescompanias` ADD CONSTRAINT `fk_liquidacionescompanias_tipo` FOREIGN KEY (`idTipoLiquidacion`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `liquidacionescompaniasrecibos` ADD CONSTRAINT `fk_liquidacionescompañiasrecibos_liquidacionescompañias` FOREIGN KEY (`idLiquidacionCia`) REFERENCES `liquidacionescompanias` (`idLiquidacionCia`);
ALTER TABLE `liquidacionescompaniasrecibos` ADD CONSTRAINT `fk_liquidacionescompañiasrecibos_recibos` FOREIGN KEY (`idRecibo`) REFERENCES `recibos` (`idRecibo`);
ALTER TABLE `liquidacionesviajes` ADD CONSTRAINT `fk_liquidacionesviajes_concargoa` FOREIGN KEY (`ConCargoA`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `liquidacionesviajes` ADD CONSTRAINT `fk_liquidacionesviajes_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `modificacionespolizasagrario` ADD CONSTRAINT `fk_modificaciones_enumeraciones` FOREIGN KEY (`idTipoModificacion`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `modificacionespolizasagrario` ADD CONSTRAINT `fk_modificaciones_planeslineas` FOREIGN KEY (`idLinea`) REFERENCES `planeslineas` (`idPlanLineas`);
ALTER TABLE `modificacionespolizasagrario` ADD CONSTRAINT `fk_modificacionespolizasagrario_polizasagrario` FOREIGN KEY (`idPolizaAgrario`) REFERENCES `polizasagrario` (`idPolizaAgrario`);
ALTER TABLE `movimientosbancarios` ADD CONSTRAINT `fk_movimientosbancarios_conciliacionesbancarias` FOREIGN KEY (`idConciliacion`) REFERENCES `conciliacionesbancarias` (`idconciliacion`);
ALTER TABLE `movimientosbancarios` ADD CONSTRAINT `fk_movimientosbancarios_extractosbancarios` FOREIGN KEY (`idExtractoBancario`) REFERENCES `extractosbancarios` (`idExtracto`);
ALTER TABLE `movimientoscaja` ADD CONSTRAINT `fk_movimientoscaja_00_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `movimientoscaja` ADD CONSTRAINT `fk_movimientoscaja_01_usuariossupervisor` FOREIGN KEY (`idUsuarioSupervisa`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `movimientoscaja` ADD CONSTRAINT `fk_movimientoscaja_cajas` FOREIGN KEY (`idCaja`) REFERENCES `cajas` (`idCaja`);
ALTER TABLE `movimientoscaja` ADD CONSTRAINT `fk_movimientoscaja_facturasrecibidas` FOREIGN KEY (`idFacturaRecibida`) REFERENCES `facturasrecibidas` (`idFactura`);
ALTER TABLE `movimientoscaja` ADD CONSTRAINT `fk_movimientoscaja_movimientoscaja` FOREIGN KEY (`idMovimientoCierre`) REFERENCES `movimientoscaja` (`idMovimiento`);
ALTER TABLE `municipios` ADD CONSTRAINT `fk_municipios_comarcas` FOREIGN KEY (`CodigoComarca`) REFERENCES `comarcas` (`CodigoComarca`);
ALTER TABLE `municipios` ADD CONSTRAINT `fk_municipios_provincias` FOREIGN KEY (`CodigoProvincia`) REFERENCES `provincias` (`CodigoProvincia`);
ALTER TABLE `notificaciones` ADD CONSTRAINT `fk_notificaciones_ficheros` FOREIGN KEY (`idFichero`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `pagosliquidacionescias` ADD CONSTRAINT `fk_pagosliquidacionescias_asientos` FOREIGN KEY (`idAsiento`) REFERENCES `asientos` (`idAsiento`);
ALTER TABLE `pagosliquidacionescias` ADD CONSTRAINT `fk_pagosliquidacionescias_cias` FOREIGN KEY (`idCia`) REFERENCES `companias` (`idCompania`);
ALTER TABLE `pagosliquidacionescias` ADD CONSTRAINT `fk_pagosliquidacionescias_correos` FOREIGN KEY (`idCorreo`) REFERENCES `correos` (`idcorreo`);
ALTER TABLE `pagosliquidacionescias` ADD CONSTRAINT `fk_pagosliquidacionescias_ficheros` FOREIGN KEY (`idFicheroSEPA`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `pagostelematicos` ADD CONSTRAINT `fk_pagostelematicos_recibos` FOREIGN KEY (`idRecibo`) REFERENCES `recibos` (`idRecibo`);
ALTER TABLE `personasdecontactoentidades` ADD CONSTRAINT `fk_personasdecontactoEntidad` FOREIGN KEY (`idEntidad`) REFERENCES `entidades` (`idEntidad`);
ALTER TABLE `personasdecontactocompanias` ADD CONSTRAINT `fk_personasdecontactocompañia` FOREIGN KEY (`idCompania`) REFERENCES `companias` (`idCompania`);
ALTER TABLE `planeslineas` ADD CONSTRAINT `fk_planeslineas_enumeraciones_01_Grupo` FOREIGN KEY (`idGrupo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `plantillas` ADD CONSTRAINT `fk_plantillas_ficheros` FOREIGN KEY (`idFichero`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `plantillas` ADD CONSTRAINT `fk_plantillas_grupo` FOREIGN KEY (`idGrupo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `plantillas` ADD CONSTRAINT `fk_plantillas_permisos` FOREIGN KEY (`idPermiso`) REFERENCES `permisos` (`idPermiso`);
ALTER TABLE `plantillas` ADD CONSTRAINT `fk_plantillas_tipo` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `polizasagrario` ADD CONSTRAINT `fk_polizasagrario_Agente` FOREIGN KEY (`idAgente`) REFERENCES `agentes` (`idAgente`);
ALTER TABLE `polizasagrario` ADD CONSTRAINT `fk_polizasagrario_cia` FOREIGN KEY (`idCia`) REFERENCES `companias` (`idCompania`);
ALTER TABLE `polizasagrario` ADD CONSTRAINT `fk_polizasagrario_colectivos` FOREIGN KEY (`idColectivo`) REFERENCES `colectivos` (`idColectivo`);
ALTER TABLE `polizasagrario` ADD CONSTRAINT `fk_polizasagrario_direcciones_01_Asegurado` FOREIGN KEY (`idDomicilioAsegurado`) REFERENCES `direcciones` (`idDireccion`);
ALTER TABLE `polizasagrario` ADD CONSTRAINT `fk_polizasagrario_entidades_01_Tomador` FOREIGN KEY (`idTomador`) REFERENCES `entidades` (`idEntidad`);
ALTER TABLE `polizasagrario` ADD CONSTRAINT `fk_polizasagrario_entidades_02_asegurado` FOREIGN KEY (`idAsegurado`) REFERENCES `entidades` (`idEntidad`);
ALTER TABLE `polizasagrario` ADD CONSTRAINT `fk_polizasagrario_planeslineas` FOREIGN KEY (`idPlanLinea`) REFERENCES `planeslineas` (`idPlanLineas`);
ALTER TABLE `polizasagrario` ADD CONSTRAINT `fk_polizasagrario_subagente` FOREIGN KEY (`idSubagente`) REFERENCES `subagentes` (`idSubagente`);
ALTER TABLE `polizassg` ADD CONSTRAINT `fk_polizassg_compañias` FOREIGN KEY (`idCompania`) REFERENCES `companias` (`idCompania`);
ALTER TABLE `polizassg` ADD CONSTRAINT `fk_polizassg_ficheros` FOREIGN KEY (`idFichero`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `polizassg` ADD CONSTRAINT `fk_polizassg_ficheroscompanias` FOREIGN KEY (`idFicheroCompania`) REFERENCES `ficheroscompanias` (`idFichero`);
ALTER TABLE `polizassg` ADD CONSTRAINT `fk_polizassg_ramos` FOREIGN KEY (`idRamo`) REFERENCES `ramos` (`idRamo`);
ALTER TABLE `polizassg` ADD CONSTRAINT `fk_polizassg_subagentes` FOREIGN KEY (`idSubagente`) REFERENCES `subagentes` (`idSubagente`);
ALTER TABLE `polizassg` ADD CONSTRAINT `fk_polizassg_tipocobro` FOREIGN KEY (`idTipoCobro`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `polizassg` ADD CONSTRAINT `fk_polizassg_tipopago` FOREIGN KEY (`idTipoPago`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `procesos` ADD CONSTRAINT `fk_procesos_01_Tipo` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `procesos` ADD CONSTRAINT `fk_procesos_02_SubTipo` FOREIGN KEY (`idSubtipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `procesos` ADD CONSTRAINT `fk_procesos_ficheros` FOREIGN KEY (`idFichero`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `procesos` ADD CONSTRAINT `fk_procesos_permisos` FOREIGN KEY (`idPermiso`) REFERENCES `permisos` (`idPermiso`);
ALTER TABLE `productos` ADD CONSTRAINT `fk_productos_01_usuarios` FOREIGN KEY (`idUsuarioCreador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `productos` ADD CONSTRAINT `fk_productos_02_usuarios` FOREIGN KEY (`idUsuarioModificador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `ramosdgscompania` ADD CONSTRAINT `fk_ramosdgscompania_companias` FOREIGN KEY (`idCompania`) REFERENCES `companias` (`idCompania`);
ALTER TABLE `recibos` ADD CONSTRAINT `fk_recibos_00_Duracion` FOREIGN KEY (`idDuracion`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `recibos` ADD CONSTRAINT `fk_recibos_02_Tipo` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `recibos` ADD CONSTRAINT `fk_recibos_03_TipoPago` FOREIGN KEY (`idTipoPago`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `recibos` ADD CONSTRAINT `fk_recibos_04_CausaBaja` FOREIGN KEY (`idCausaBaja`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `recibos` ADD CONSTRAINT `fk_recibos_05_CausaDevolucionBanco` FOREIGN KEY (`idCausaDevolucion`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `recibos` ADD CONSTRAINT `fk_recibos_07_situacion` FOREIGN KEY (`idSituacion`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `recibos` ADD CONSTRAINT `fk_recibos_agentes` FOREIGN KEY (`idAgente`) REFERENCES `agentes` (`idAgente`);
ALTER TABLE `recibos` ADD CONSTRAINT `fk_recibos_asientoDevueltoBanco` FOREIGN KEY (`idAsientoDevueltoBanco`) REFERENCES `asientos` (`idAsiento`);
ALTER TABLE `recibos` ADD CONSTRAINT `fk_recibos_asientoFacturacion` FOREIGN KEY (`idAsientoFacturacion`) REFERENCES `asientos` (`idAsiento`);
ALTER TABLE `recibos` ADD CONSTRAINT `fk_recibos_ficheroscompania` FOREIGN KEY (`idFicheroCompania`) REFERENCES `ficheroscompanias` (`idFichero`);
ALTER TABLE `recibos` ADD CONSTRAINT `fk_recibos_idUsuario` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `recibos` ADD CONSTRAINT `fk_recibos_polizas` FOREIGN KEY (`idPoliza`) REFERENCES `polizassg` (`idPoliza`);
ALTER TABLE `recibos` ADD CONSTRAINT `fk_recibos_recibosasociados` FOREIGN KEY (`idReciboAsociado`) REFERENCES `recibos` (`idRecibo`);
ALTER TABLE `recibos` ADD CONSTRAINT `fk_recibos_remesas` FOREIGN KEY (`idRemesa`) REFERENCES `remesas` (`idRemesa`);
ALTER TABLE `recibos` ADD CONSTRAINT `fk_recibos_subagentes` FOREIGN KEY (`idSubagente`) REFERENCES `subagentes` (`idSubagente`);
ALTER TABLE `registrosactualizados` ADD CONSTRAINT `fk_registrosactualizados_ficheroscompanias` FOREIGN KEY (`idFichero`) REFERENCES `ficheroscompanias` (`idFichero`);
ALTER TABLE `regularizacion` ADD CONSTRAINT `fk_regularizacion_polizasagrario` FOREIGN KEY (`idPolizaAgrario`) REFERENCES `polizasagrario` (`idPolizaAgrario`);
ALTER TABLE `regularizacionespagosagentes` ADD CONSTRAINT `fk_regularizacionespagosagentes_liquidacionesagentes` FOREIGN KEY (`idLiquidacionAgente`) REFERENCES `liquidacionesagentes` (`idLiquidacionAgente`);
ALTER TABLE `regularizacionespagosagentes` ADD CONSTRAINT `fk_regularizacionespagosagentes_recibos` FOREIGN KEY (`idRecibo`) REFERENCES `recibos` (`idRecibo`);
ALTER TABLE `regularizacionespagosagentes` ADD CONSTRAINT `fk_regularizacionespagosagentesrecibos_liquidacionesagentesrecib` FOREIGN KEY (`idliquidacionesagenterecibo`) REFERENCES `liquidacionesagenterecibos` (`idliquidacionesagenterecibo`);
ALTER TABLE `remesas` ADD CONSTRAINT `fk_remesas_asientos` FOREIGN KEY (`idAsiento`) REFERENCES `asientos` (`idAsiento`);
ALTER TABLE `remesas` ADD CONSTRAINT `fk_remesas_ficheros` FOREIGN KEY (`idFichero`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `siniestros` ADD CONSTRAINT `fk_siniestros_00_Usuarios` FOREIGN KEY (`idUsuarioCreador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `siniestros` ADD CONSTRAINT `fk_siniestros_01_usuarios` FOREIGN KEY (`idUsuarioModificador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `siniestros` ADD CONSTRAINT `fk_siniestros_contrario` FOREIGN KEY (`idEntidadContrario`) REFERENCES `entidades` (`idEntidad`);
ALTER TABLE `siniestros` ADD CONSTRAINT `fk_siniestros_culpabilidad` FOREIGN KEY (`idCulpa`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `siniestros` ADD CONSTRAINT `fk_siniestros_polizassg` FOREIGN KEY (`idPoliza`) REFERENCES `polizassg` (`idPoliza`);
ALTER TABLE `siniestros` ADD CONSTRAINT `fk_siniestros_taller` FOREIGN KEY (`idEntidadTaller`) REFERENCES `entidades` (`idEntidad`);
ALTER TABLE `siniestros` ADD CONSTRAINT `fk_siniestros_tramitacion` FOREIGN KEY (`idTramitacion`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `subagentes` ADD CONSTRAINT `fk_subagentes_agentes` FOREIGN KEY (`idAgente`) REFERENCES `agentes` (`idAgente`);
ALTER TABLE `subagentes` ADD CONSTRAINT `fk_subagentes_idSuborganizacion` FOREIGN KEY (`idSuborganizacion`) REFERENCES `avant2__suborganizaciones` (`id`);
ALTER TABLE `subagentes` ADD CONSTRAINT `fk_subagentes_municipios` FOREIGN KEY (`CodigoMunicipio`) REFERENCES `municipios` (`CodigoMunicipio`);
ALTER TABLE `subagentes` ADD CONSTRAINT `fk_subagentes_usuarios` FOREIGN KEY (`idUsuarioRelacionado`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `tiposgestionsiniestros` ADD CONSTRAINT `fk_tiposgestionsiniestros_clase` FOREIGN KEY (`idClase`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `tiposgestionsiniestros` ADD CONSTRAINT `fk_tiposgestionsiniestros_destinatarios` FOREIGN KEY (`idDestinatario`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `tiposgestionsiniestros` ADD CONSTRAINT `fk_tiposgestionsiniestros_ficheros` FOREIGN KEY (`idFichero`) REFERENCES `ficheros` (`idFichero`);
SET FOREIGN_KEY_CHECKS = 1;
