-- What a job needs to start on a fresh database: the company, its branch and the session's user.
SET NAMES utf8mb4;

INSERT INTO empresa (id, razonsocial, cuit) VALUES (1, 'Empresa Demo S.A.', '30-71234567-8');
INSERT INTO entidad (id, apellido, nombre, tipo_documento, nro_documento) VALUES
  (1, 'Casa Central', '', 'CUIT', 0),
  (330, 'Administrador', 'Usuario', 'DNI', 20000330);
INSERT INTO sucursal (id, nro, nombre, empresa_id, entidad_id, direccion) VALUES (1, 1, 'Casa Central', 1, 1, 'Calle 1 100');
INSERT INTO usuario (entidad_id, usuario, password, sistema, activo, superusuario) VALUES (330, 'admin', MD5('cambiame'), 'SISTEMA', 1, 1);
