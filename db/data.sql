-- What a job needs to start on a fresh database: the company, its branch and the session's user.
SET NAMES utf8mb4;

INSERT INTO empresa (id, razonsocial, cuit) VALUES (1, 'Empresa Demo S.A.', '30-71234567-8');
INSERT INTO entidad (id, apellido, nombre, tipo_documento, nro_documento) VALUES
  (1, 'Casa Central', '', 'CUIT', 0),
  (330, 'Administrador', 'Usuario', 'DNI', 20000330);
INSERT INTO sucursal (id, nro, nombre, empresa_id, entidad_id, direccion) VALUES (1, 1, 'Casa Central', 1, 1, 'Calle 1 100');
INSERT INTO usuario (entidad_id, usuario, password, sistema, activo, superusuario) VALUES (330, 'admin', MD5('cambiame'), 'SISTEMA', 1, 1);

INSERT INTO enumerado (lista, valor, orden) VALUES
  ('RELACION', 'CONYUGE', 1), ('RELACION', 'HIJO/A', 2), ('RELACION', 'PADRE/MADRE', 3), ('RELACION', 'HERMANO/A', 4), ('RELACION', 'OTRO', 5),
  ('SEXO', 'MASCULINO', 1), ('SEXO', 'FEMENINO', 2),
  ('TIPO_DOC', 'DNI', 1), ('TIPO_DOC', 'LC', 2), ('TIPO_DOC', 'LE', 3), ('TIPO_DOC', 'CUIT', 4), ('TIPO_DOC', 'PASAPORTE', 5),
  ('ESTADO_CIVIL', 'SOLTERO/A', 1), ('ESTADO_CIVIL', 'CASADO/A', 2), ('ESTADO_CIVIL', 'DIVORCIADO/A', 3), ('ESTADO_CIVIL', 'VIUDO/A', 4),
  ('CONDICION_IVA', 'CONSUMIDOR FINAL', 1), ('CONDICION_IVA', 'RESPONSABLE INSCRIPTO', 2), ('CONDICION_IVA', 'MONOTRIBUTO', 3), ('CONDICION_IVA', 'EXENTO', 4);
INSERT INTO pais (id, nombre) VALUES (1, 'ARGENTINA'), (2, 'PARAGUAY');
INSERT INTO provincia (id, pais_id, nombre) VALUES (1, 1, 'BUENOS AIRES'), (2, 1, 'CORDOBA'), (3, 2, 'CENTRAL');
INSERT INTO localidad (id, provincia_id, nombre, cp) VALUES (1, 1, 'LA PLATA', '1900'), (2, 1, 'MAR DEL PLATA', '7600'), (3, 2, 'CORDOBA', '5000'), (4, 3, 'ASUNCION', '1001');
UPDATE entidad SET localidad_id = 1;
UPDATE sucursal SET localidad_id = 1;

-- Users: roles, the branch of user 330, price lists, and the branch's sender of self-service mails,
-- which goes to a local SMTP receiver on 127.0.0.1:2525 (e.g. python3 -m aiosmtpd -n -l 127.0.0.1:2525).
INSERT INTO rol (id, nombre, web) VALUES (1, 'ADMINISTRADOR', 0), (2, 'VENDEDOR', 0), (3, 'CLIENTE AUTOGESTION', 1);
INSERT INTO usuario_rol (usuario_id, rol_id) VALUES (330, 1);
INSERT INTO usuario_sucursal (usuario_id, sucursal_id) VALUES (330, 1);
INSERT INTO lista_precio (id, nombre, descripcion) VALUES (1, 'GENERAL', 'Lista de precios general'), (2, 'MAYORISTA', 'Lista de precios mayorista');
INSERT INTO salutacion_categoria (id, descripcion) VALUES (1, 'AUTOGESTION');
INSERT INTO mail (entidad_id, direccion, dominio, vServidorSMTPAdic, vPuertoAdic, vDesdeNombreAdic)
  VALUES (1, 'autogestion', 'empresademo.example', '127.0.0.1', 2525, 'Empresa Demo');
INSERT INTO mail_permiso (mail_id, salutacion_categoria_id) SELECT id, 1 FROM mail WHERE entidad_id = 1 AND direccion = 'autogestion';
