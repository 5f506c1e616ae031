-- Stored procedures run by the context's function imports (parameter names as in the model).
SET NAMES utf8mb4;
DROP PROCEDURE IF EXISTS ActualizaCuenta;
DROP PROCEDURE IF EXISTS ActualizaPresupuestoCuenta;
DROP PROCEDURE IF EXISTS ActualizaPresupuestoCI;
DROP PROCEDURE IF EXISTS ActualizaAsiento_NoUtilizar;
DROP PROCEDURE IF EXISTS ActualizaDocsPendientes;
DELIMITER //
-- Adds ImporteDebe/ImporteHaber times Factor (1 when missing) to the account's debit/credit of the month of Fecha.
CREATE PROCEDURE ActualizaCuenta(IN idCta INT, IN Fecha DATETIME, IN ImporteDebe DOUBLE, IN ImporteHaber DOUBLE, IN Factor INT)
BEGIN
  IF idCta IS NOT NULL AND Fecha IS NOT NULL THEN
    INSERT INTO saldosmensualescuentas (idCuenta, Mes, Debe, Haber)
    VALUES (idCta, MONTH(Fecha), IFNULL(ImporteDebe, 0) * IFNULL(Factor, 1), IFNULL(ImporteHaber, 0) * IFNULL(Factor, 1))
    ON DUPLICATE KEY UPDATE Debe = Debe + VALUES(Debe), Haber = Haber + VALUES(Haber);
  END IF;
END //
-- Sets the account's monthly budgets to the given amounts times Factor; a month passed as NULL keeps its budget.
CREATE PROCEDURE ActualizaPresupuestoCuenta(IN idCta INT, IN PresupuestoEnero DOUBLE, IN PresupuestoFebrero DOUBLE, IN PresupuestoMarzo DOUBLE,
  IN PresupuestoAbril DOUBLE, IN PresupuestoMayo DOUBLE, IN PresupuestoJunio DOUBLE, IN PresupuestoJulio DOUBLE, IN PresupuestoAgosto DOUBLE,
  IN PresupuestoSeptiembre DOUBLE, IN PresupuestoOctubre DOUBLE, IN PresupuestoNoviembre DOUBLE, IN PresupuestoDiciembre DOUBLE, IN Factor INT)
BEGIN
  UPDATE cuentas c SET c.PresupuestoEnero = IFNULL(PresupuestoEnero * IFNULL(Factor, 1), c.PresupuestoEnero),
    c.PresupuestoFebrero = IFNULL(PresupuestoFebrero * IFNULL(Factor, 1), c.PresupuestoFebrero),
    c.PresupuestoMarzo = IFNULL(PresupuestoMarzo * IFNULL(Factor, 1), c.PresupuestoMarzo),
    c.PresupuestoAbril = IFNULL(PresupuestoAbril * IFNULL(Factor, 1), c.PresupuestoAbril),
    c.PresupuestoMayo = IFNULL(PresupuestoMayo * IFNULL(Factor, 1), c.PresupuestoMayo),
    c.PresupuestoJunio = IFNULL(PresupuestoJunio * IFNULL(Factor, 1), c.PresupuestoJunio),
    c.PresupuestoJulio = IFNULL(PresupuestoJulio * IFNULL(Factor, 1), c.PresupuestoJulio),
    c.PresupuestoAgosto = IFNULL(PresupuestoAgosto * IFNULL(Factor, 1), c.PresupuestoAgosto),
    c.PresupuestoSeptiembre = IFNULL(PresupuestoSeptiembre * IFNULL(Factor, 1), c.PresupuestoSeptiembre),
    c.PresupuestoOctubre = IFNULL(PresupuestoOctubre * IFNULL(Factor, 1), c.PresupuestoOctubre),
    c.PresupuestoNoviembre = IFNULL(PresupuestoNoviembre * IFNULL(Factor, 1), c.PresupuestoNoviembre),
    c.PresupuestoDiciembre = IFNULL(PresupuestoDiciembre * IFNULL(Factor, 1), c.PresupuestoDiciembre)
  WHERE c.idCuenta = idCta;
END //
-- Adds the given monthly amounts times Factor (1 when missing) to the account's budgets; a NULL month adds nothing.
CREATE PROCEDURE ActualizaPresupuestoCI(IN idCta INT, IN PresupuestoEnero DOUBLE, IN PresupuestoFebrero DOUBLE, IN PresupuestoMarzo DOUBLE,
  IN PresupuestoAbril DOUBLE, IN PresupuestoMayo DOUBLE, IN PresupuestoJunio DOUBLE, IN PresupuestoJulio DOUBLE, IN PresupuestoAgosto DOUBLE,
  IN PresupuestoSeptiembre DOUBLE, IN PresupuestoOctubre DOUBLE, IN PresupuestoNoviembre DOUBLE, IN PresupuestoDiciembre DOUBLE, IN Factor INT)
BEGIN
  UPDATE cuentas c SET c.PresupuestoEnero = c.PresupuestoEnero + IFNULL(PresupuestoEnero, 0) * IFNULL(Factor, 1),
    c.PresupuestoFebrero = c.PresupuestoFebrero + IFNULL(PresupuestoFebrero, 0) * IFNULL(Factor, 1),
    c.PresupuestoMarzo = c.PresupuestoMarzo + IFNULL(PresupuestoMarzo, 0) * IFNULL(Factor, 1),
    c.PresupuestoAbril = c.PresupuestoAbril + IFNULL(PresupuestoAbril, 0) * IFNULL(Factor, 1),
    c.PresupuestoMayo = c.PresupuestoMayo + IFNULL(PresupuestoMayo, 0) * IFNULL(Factor, 1),
    c.PresupuestoJunio = c.PresupuestoJunio + IFNULL(PresupuestoJunio, 0) * IFNULL(Factor, 1),
    c.PresupuestoJulio = c.PresupuestoJulio + IFNULL(PresupuestoJulio, 0) * IFNULL(Factor, 1),
    c.PresupuestoAgosto = c.PresupuestoAgosto + IFNULL(PresupuestoAgosto, 0) * IFNULL(Factor, 1),
    c.PresupuestoSeptiembre = c.PresupuestoSeptiembre + IFNULL(PresupuestoSeptiembre, 0) * IFNULL(Factor, 1),
    c.PresupuestoOctubre = c.PresupuestoOctubre + IFNULL(PresupuestoOctubre, 0) * IFNULL(Factor, 1),
    c.PresupuestoNoviembre = c.PresupuestoNoviembre + IFNULL(PresupuestoNoviembre, 0) * IFNULL(Factor, 1),
    c.PresupuestoDiciembre = c.PresupuestoDiciembre + IFNULL(PresupuestoDiciembre, 0) * IFNULL(Factor, 1)
  WHERE c.idCuenta = idCta;
END //
-- Moves an entry to another date and exercise (NULL keeps the current one); its lines follow it in vf_cuentas.
CREATE PROCEDURE ActualizaAsiento_NoUtilizar(IN idAs INT, IN FechaAsiento DATETIME, IN idEjercicio INT)
BEGIN
  UPDATE asientos a SET a.Fecha = IFNULL(FechaAsiento, a.Fecha), a.idEjercicio = IFNULL(idEjercicio, a.idEjercicio) WHERE a.idAsiento = idAs;
END //
-- Recounts a policy's (every policy's when idPol is NULL) mandatory documents neither checked nor with a file, and documents with file not yet checked.
CREATE PROCEDURE ActualizaDocsPendientes(IN idPol INT)
BEGIN
  UPDATE polizassg p
  SET p.DocumentosPendientesSubir = (SELECT COUNT(*) FROM documentospolizassg d WHERE d.idPoliza = p.idPoliza AND d.Obligatorio AND d.FechaComprobacion IS NULL AND d.idFichero IS NULL),
    p.DocumentosPendientesComprobar = (SELECT COUNT(*) FROM documentospolizassg d WHERE d.idPoliza = p.idPoliza AND d.idFichero IS NOT NULL AND d.FechaComprobacion IS NULL)
  WHERE idPol IS NULL OR p.idPoliza = idPol;
END //
DELIMITER ;
