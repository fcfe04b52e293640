-- Sample info.db for the stand-in vendor's site: the legislation that CLegislacion reads.
-- The server fills each pdf with a one-page PDF that shows the row's tipo and nro.
CREATE TABLE legislacion (id TEXT, tipo TEXT, nro TEXT, pdf BLOB);
INSERT INTO legislacion VALUES ('LEY_20744', 'LEY', '20744', NULL);
INSERT INTO legislacion VALUES ('LEY_24557', 'LEY', '24557', NULL);
INSERT INTO legislacion VALUES ('CODIGO_CIVIL', 'CODIGO', 'CODIGO_CIVIL', NULL);
INSERT INTO legislacion VALUES ('CODIGO_DE_COMERCIO', 'CODIGO', 'CODIGO_DE_COMERCIO', NULL);
INSERT INTO legislacion VALUES ('CODIGO_PENAL', 'CODIGO', 'CODIGO_PENAL_DE_LA_NACION_ARGENTINA', NULL);
INSERT INTO legislacion VALUES ('CONST_BUENOS_AIRES', 'CONSTITUCION', 'BUENOS AIRES', NULL);
INSERT INTO legislacion VALUES ('CONST_CORDOBA', 'CONSTITUCION', 'CORDOBA', NULL);
INSERT INTO legislacion VALUES ('DECRETO_1694', 'VARIOS', 'DECRETO 1694/2006', NULL);
