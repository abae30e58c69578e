#!/usr/bin/env bash
# Sample data for the example and the WCF stand-in, on the database that scripts/mariadb.sh
# made: one incoming entry with its sender, the data folder with the entry's PDF, and the
# AcuseRecibo.docx template in plantillas under the code ACUSE.RECIBO.
set -euo pipefail
dir=$(cd "$(dirname "$0")" && pwd)
BD_DIR=${BD_DIR:-/tmp/bdbelteria-mariadb}
DATOS=/tmp/bdbelteria-ejemplo/
mkdir -p "${DATOS}REGISTRO/ENTRADA"
printf '%%PDF-1.4 solicitud de ejemplo\n' > "${DATOS}REGISTRO/ENTRADA/1.PDF"
plantilla=$(od -An -tx1 -v "$dir/AcuseRecibo.docx" | tr -d ' \n')
mariadb --socket="$BD_DIR/s.sock" -uroot gestioncacoa <<SQL
SET FOREIGN_KEY_CHECKS = 0;
INSERT INTO cuentascorreo (idCuenta, Codigo, \`SSL\`) VALUES (1, 'REGISTRO', 0);
INSERT INTO organos (idOrgano, Nombre, Codigo, idCuentaCorreo, idFirmanteRegistroEntrada) VALUES (1, 'Secretaría', 'SEC', 1, 1);
INSERT INTO personas (idPersona, DocumentoIdentidad, Nombre, ReceptorRegistroEntrada, ReceptorHabitualRegistroEntrada, idOrgano) VALUES (1, '00000000T', 'Secretario', 0, 0, 1);
INSERT INTO firmantesregistro (idFirmante, Cargo, LocalizacionFirma, ContactoFirma, idPersona) VALUES (1, 'Secretario', 'Sevilla', 'registro@example.org', 1);
SET FOREIGN_KEY_CHECKS = 1;
INSERT INTO entidades (idEntidad, CIF, RazonSocial) VALUES (1, 'B11111111', 'Estudio Uno S.L.');
INSERT INTO registroentrada (idRegistroEntrada, NumeroRegistro, Contenido, idOrgano) VALUES (1, 'RE_SEC-0001', 'Solicitud de visado', 1);
INSERT INTO remitentesregistroentrada (idRegistroEntrada, idComunicante, Telefono, Email) VALUES (1, 1, '600111222', 'uno@example.org');
INSERT INTO enumeraciones (Codigo, Descripcion, ValorAlfabeticoLargo, Oculto) VALUES ('CONF.RUTADATOS', 'Carpeta de datos', '$DATOS', 0);
INSERT INTO ficheros (idFichero, NombreFichero, Fichero) VALUES (1, 'AcuseRecibo.docx', 0x$plantilla);
INSERT INTO plantillas (Codigo, idFichero) VALUES ('ACUSE.RECIBO', 1);
SQL
