-- The tables that modEntidad reads and writes, named after the modEntities data classes.
SET NAMES utf8mb4;

CREATE TABLE empresa (
  id INT AUTO_INCREMENT PRIMARY KEY,
  razonsocial VARCHAR(150) NOT NULL DEFAULT '',
  cuit VARCHAR(20) NOT NULL DEFAULT '',
  domicilio VARCHAR(200) NOT NULL DEFAULT ''
);

CREATE TABLE entidad (
  id INT AUTO_INCREMENT PRIMARY KEY,
  apellido VARCHAR(100) NOT NULL DEFAULT '',
  nombre VARCHAR(100) NOT NULL DEFAULT '',
  cuil VARCHAR(20) NOT NULL DEFAULT '',
  sexo VARCHAR(20) NOT NULL DEFAULT '',
  estado_civil VARCHAR(30) NOT NULL DEFAULT '',
  domicilio VARCHAR(200) NOT NULL DEFAULT '',
  fecha_nacimiento DATETIME NOT NULL DEFAULT '1900-01-01',
  tipo_documento VARCHAR(10) NOT NULL DEFAULT '',
  nro_documento BIGINT NOT NULL DEFAULT 0,
  iva VARCHAR(60) NOT NULL DEFAULT '',
  foto MEDIUMBLOB NULL,
  observacion TEXT NULL,
  baja TINYINT(1) NOT NULL DEFAULT 0,
  fecha_baja DATETIME NOT NULL DEFAULT '1900-01-01',
  localidad_id INT NOT NULL DEFAULT 0
);

CREATE TABLE usuario (
  entidad_id INT PRIMARY KEY,
  usuario VARCHAR(100) NOT NULL DEFAULT '',
  password VARCHAR(64) NOT NULL DEFAULT '',
  sistema VARCHAR(100) NOT NULL DEFAULT '',
  activo TINYINT(1) NOT NULL DEFAULT 1,
  superusuario TINYINT(1) NOT NULL DEFAULT 0,
  json_usuario TEXT NULL,
  vNroUsuarioAdic INT NOT NULL DEFAULT 0
);

CREATE TABLE sucursal (
  id INT AUTO_INCREMENT PRIMARY KEY,
  nro INT NOT NULL DEFAULT 0,
  nombre VARCHAR(100) NOT NULL DEFAULT '',
  empresa_id INT NOT NULL,
  entidad_id INT NOT NULL DEFAULT 0,
  localidad_id INT NOT NULL DEFAULT 0,
  direccion VARCHAR(200) NOT NULL DEFAULT '',
  telefono VARCHAR(50) NOT NULL DEFAULT '',
  celular VARCHAR(50) NOT NULL DEFAULT '',
  marca VARCHAR(100) NOT NULL DEFAULT '',
  activa TINYINT(1) NOT NULL DEFAULT 1,
  pic_icon MEDIUMBLOB NULL,
  latitud DECIMAL(10,6) NOT NULL DEFAULT 0,
  longitud DECIMAL(10,6) NOT NULL DEFAULT 0
);

CREATE TABLE parametro (
  id INT AUTO_INCREMENT PRIMARY KEY,
  nombre VARCHAR(100) NOT NULL UNIQUE,
  valor TEXT NULL,
  descripcion VARCHAR(255) NOT NULL DEFAULT '',
  acceso INT NOT NULL DEFAULT 0,
  modulo VARCHAR(50) NOT NULL DEFAULT ''
);

CREATE TABLE permiso (
  id INT AUTO_INCREMENT PRIMARY KEY,
  codigo VARCHAR(100) NOT NULL UNIQUE,
  descripcion VARCHAR(255) NOT NULL DEFAULT ''
);

CREATE TABLE usuario_permiso (
  usuario_id INT NOT NULL,
  codigo VARCHAR(100) NOT NULL,
  PRIMARY KEY (usuario_id, codigo)
);

CREATE TABLE enumerado (
  lista VARCHAR(50) NOT NULL,
  valor VARCHAR(100) NOT NULL,
  orden INT NOT NULL DEFAULT 0,
  PRIMARY KEY (lista, valor)
);

CREATE TABLE pais (
  id INT AUTO_INCREMENT PRIMARY KEY,
  nombre VARCHAR(100) NOT NULL
);

CREATE TABLE provincia (
  id INT AUTO_INCREMENT PRIMARY KEY,
  pais_id INT NOT NULL,
  nombre VARCHAR(100) NOT NULL
);

CREATE TABLE localidad (
  id INT AUTO_INCREMENT PRIMARY KEY,
  provincia_id INT NOT NULL,
  nombre VARCHAR(100) NOT NULL,
  cp VARCHAR(10) NOT NULL DEFAULT '',
  adicionales TEXT NULL,
  capital TINYINT(1) NOT NULL DEFAULT 0
);

CREATE TABLE telefono (
  id INT AUTO_INCREMENT PRIMARY KEY,
  entidad_id INT NOT NULL,
  tipo VARCHAR(30) NOT NULL DEFAULT '',
  cod_area VARCHAR(10) NOT NULL DEFAULT '',
  numero VARCHAR(30) NOT NULL DEFAULT '',
  horario_manana VARCHAR(30) NOT NULL DEFAULT '',
  horario_tarde VARCHAR(30) NOT NULL DEFAULT '',
  observaciones VARCHAR(255) NOT NULL DEFAULT '',
  adicionales TEXT NULL
);

CREATE TABLE mail (
  id INT AUTO_INCREMENT PRIMARY KEY,
  entidad_id INT NOT NULL,
  direccion VARCHAR(100) NOT NULL DEFAULT '',
  dominio VARCHAR(100) NOT NULL DEFAULT '',
  contacto VARCHAR(100) NOT NULL DEFAULT '',
  vServidorSMTPAdic VARCHAR(100) NOT NULL DEFAULT '',
  vPuertoAdic INT NOT NULL DEFAULT 0,
  vUsuarioAdic VARCHAR(100) NOT NULL DEFAULT '',
  vPasswordAdic VARCHAR(100) NOT NULL DEFAULT '',
  vDesdeNombreAdic VARCHAR(100) NOT NULL DEFAULT '',
  vIsEnableSslAdic TINYINT(1) NOT NULL DEFAULT 0,
  vOrdenAdic INT NOT NULL DEFAULT 0
);

CREATE TABLE relacion (
  id INT AUTO_INCREMENT PRIMARY KEY,
  entidad_id_Origen INT NOT NULL,
  entidad_id_Destino INT NOT NULL,
  relacion VARCHAR(50) NOT NULL DEFAULT ''
);

CREATE TABLE entidad_cuenta (
  id INT AUTO_INCREMENT PRIMARY KEY,
  entidad_id INT NOT NULL DEFAULT 0,
  descripcion VARCHAR(150) NOT NULL DEFAULT '',
  tipo VARCHAR(30) NOT NULL DEFAULT '',
  banco VARCHAR(100) NOT NULL DEFAULT '',
  cbu VARCHAR(22) NOT NULL DEFAULT '',
  cuit VARCHAR(20) NOT NULL DEFAULT ''
);

CREATE TABLE cliente (
  entidad_id INT PRIMARY KEY,
  id_web INT NOT NULL DEFAULT 0,
  legajo VARCHAR(20) NOT NULL DEFAULT '',
  fecha_alta DATETIME NOT NULL DEFAULT '1900-01-01',
  cupo DECIMAL(14,2) NOT NULL DEFAULT 0,
  fecha_actualizacion DATETIME NOT NULL DEFAULT '1900-01-01',
  domicilio_laboral VARCHAR(200) NOT NULL DEFAULT '',
  fecha_casamiento DATETIME NOT NULL DEFAULT '1900-01-01',
  baja_cliente DATETIME NOT NULL DEFAULT '1900-01-01',
  lista_precio_id INT NOT NULL DEFAULT 0,
  profesion_id INT NOT NULL DEFAULT 0,
  ocupacion_id INT NOT NULL DEFAULT 0,
  estado_id INT NOT NULL DEFAULT 0,
  exdomicilio VARCHAR(200) NOT NULL DEFAULT '',
  personalidad VARCHAR(100) NOT NULL DEFAULT '',
  tieneanio TINYINT(1) NOT NULL DEFAULT 1,
  tienetelefono TINYINT(1) NOT NULL DEFAULT 0,
  tienemail TINYINT(1) NOT NULL DEFAULT 0,
  adicionales TEXT NULL,
  update_at DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP ON UPDATE CURRENT_TIMESTAMP,
  fecha_bloqueo DATETIME NOT NULL DEFAULT '1900-01-01',
  condicion_iva_id INT NOT NULL DEFAULT 0,
  iibb VARCHAR(50) NOT NULL DEFAULT '',
  sucursal_id INT NOT NULL DEFAULT 0,
  valora VARCHAR(255) NOT NULL DEFAULT ''
);

CREATE TABLE profesion (
  id INT AUTO_INCREMENT PRIMARY KEY,
  profesion VARCHAR(100) NOT NULL,
  fecha_celebracion DATETIME NOT NULL DEFAULT '1900-01-01'
);

CREATE TABLE ocupacion (
  id INT AUTO_INCREMENT PRIMARY KEY,
  ocupacion VARCHAR(100) NOT NULL,
  fecha_celebracion DATETIME NOT NULL DEFAULT '1900-01-01'
);

CREATE TABLE hobbie (
  id INT AUTO_INCREMENT PRIMARY KEY,
  nombre VARCHAR(100) NOT NULL,
  fecha_celebracion DATETIME NOT NULL DEFAULT '1900-01-01'
);

CREATE TABLE fuente (
  id INT AUTO_INCREMENT PRIMARY KEY,
  nombre VARCHAR(150) NOT NULL,
  tipo VARCHAR(50) NOT NULL DEFAULT '',
  fecha DATETIME NOT NULL DEFAULT '1900-01-01',
  entidad_id INT NOT NULL DEFAULT 0
);

CREATE TABLE sucursal_adicional (
  id INT AUTO_INCREMENT PRIMARY KEY,
  sucursal_id INT NOT NULL,
  clave VARCHAR(100) NOT NULL,
  valor VARCHAR(255) NOT NULL DEFAULT ''
);

CREATE TABLE caracteristica (
  id INT AUTO_INCREMENT PRIMARY KEY,
  tipo VARCHAR(100) NOT NULL,
  descripcion VARCHAR(150) NOT NULL DEFAULT '',
  color INT NOT NULL DEFAULT 0,
  imagen MEDIUMBLOB NULL,
  detalle VARCHAR(255) NOT NULL DEFAULT ''
);

CREATE TABLE entidad_caracteristica (
  id INT AUTO_INCREMENT PRIMARY KEY,
  entidad_id INT NOT NULL,
  caracteristica_id INT NOT NULL
);

-- Clients: their branches and the branches' zones, their categories and their web login.
CREATE TABLE zona (
  id INT AUTO_INCREMENT PRIMARY KEY,
  nombre VARCHAR(100) NOT NULL
);

CREATE TABLE cliente_sucursal (
  id INT AUTO_INCREMENT PRIMARY KEY,
  cliente_id INT NOT NULL DEFAULT 0,
  nombre VARCHAR(100) NOT NULL DEFAULT '',
  direccion VARCHAR(200) NOT NULL DEFAULT '',
  zona_id INT NOT NULL DEFAULT 0,
  proveedor_id INT NOT NULL DEFAULT 0,
  localidad_id INT NOT NULL DEFAULT 0,
  latitud DECIMAL(10,6) NOT NULL DEFAULT 0,
  longitud DECIMAL(10,6) NOT NULL DEFAULT 0,
  orden_reparto INT NOT NULL DEFAULT 0,
  orden_preventa INT NOT NULL DEFAULT 0
);

CREATE TABLE cliente_categoria (
  id INT AUTO_INCREMENT PRIMARY KEY,
  categoria VARCHAR(100) NOT NULL,
  descripcion VARCHAR(255) NOT NULL DEFAULT '',
  padre_id INT NOT NULL DEFAULT 0,
  adicionales TEXT NULL
);

CREATE TABLE cliente_cliente_cat (
  id INT AUTO_INCREMENT PRIMARY KEY,
  cliente_id INT NOT NULL,
  cliente_categoria_id INT NOT NULL
);

CREATE TABLE sf_guard_user (
  id INT AUTO_INCREMENT PRIMARY KEY,
  username VARCHAR(128) NOT NULL DEFAULT '',
  algorithm VARCHAR(128) NOT NULL DEFAULT 'sha1',
  salt VARCHAR(128) NOT NULL DEFAULT '',
  clave VARCHAR(128) NOT NULL DEFAULT '',
  is_active TINYINT(1) NOT NULL DEFAULT 1,
  first_name VARCHAR(100) NOT NULL DEFAULT '',
  last_name VARCHAR(100) NOT NULL DEFAULT '',
  email_address VARCHAR(150) NOT NULL DEFAULT '',
  cliente_id VARCHAR(20) NOT NULL DEFAULT ''
);


-- Suppliers.
CREATE TABLE proveedor (
  id INT AUTO_INCREMENT PRIMARY KEY,
  entidad_id INT NOT NULL,
  razon_social VARCHAR(60) NOT NULL DEFAULT '',
  fnombre VARCHAR(60) NOT NULL DEFAULT '',
  legajo INT NOT NULL DEFAULT 0,
  codigo VARCHAR(100) NOT NULL DEFAULT '',
  condicioniva VARCHAR(60) NOT NULL DEFAULT '',
  condimpgan VARCHAR(2) NOT NULL DEFAULT '',
  cupo DECIMAL(15,2) NOT NULL DEFAULT 0,
  direccion_empresa VARCHAR(60) NOT NULL DEFAULT '',
  baja DATETIME NOT NULL DEFAULT '1900-01-01'
);

CREATE TABLE proveedor_categoria (
  id INT AUTO_INCREMENT PRIMARY KEY,
  categoria VARCHAR(100) NOT NULL DEFAULT '',
  padre_id INT NOT NULL DEFAULT 0
);

CREATE TABLE proveedor_proveedor_categoria (
  proveedor_id INT NOT NULL,
  proveedor_categoria_id INT NOT NULL,
  PRIMARY KEY (proveedor_id, proveedor_categoria_id)
);

CREATE TABLE moneda (
  id INT AUTO_INCREMENT PRIMARY KEY,
  nombre VARCHAR(50) NOT NULL,
  simbolo VARCHAR(5) NOT NULL DEFAULT '',
  cotizacion DECIMAL(15,4) NOT NULL DEFAULT 1,
  depende_id INT NOT NULL DEFAULT 0,
  es_base TINYINT(1) NOT NULL DEFAULT 0,
  orden INT NOT NULL DEFAULT 0
);

CREATE TABLE proveedor_moneda (
  proveedor_id INT NOT NULL,
  moneda_id INT NOT NULL,
  PRIMARY KEY (proveedor_id, moneda_id)
);

CREATE TABLE entidad_retencion_percepcion (
  id INT AUTO_INCREMENT PRIMARY KEY,
  entidad_id INT NOT NULL,
  tipo VARCHAR(20) NOT NULL DEFAULT 'PERCEPCION',
  impuesto VARCHAR(100) NOT NULL DEFAULT '',
  alicuota DECIMAL(7,4) NOT NULL DEFAULT 0
);

CREATE TABLE pago_prov_cuenta (
  id INT AUTO_INCREMENT PRIMARY KEY,
  entidad_cuenta_id INT NOT NULL
);

CREATE TABLE foto (
  id INT AUTO_INCREMENT PRIMARY KEY,
  entidad_id INT NOT NULL DEFAULT 0,
  foto MEDIUMBLOB NULL,
  salutacion_id INT NOT NULL DEFAULT 0,
  adicionales TEXT NULL,
  nombre VARCHAR(255) NOT NULL DEFAULT '',
  nro_orden INT NOT NULL DEFAULT 0
);

CREATE TABLE deposito_entidad (
  id INT AUTO_INCREMENT PRIMARY KEY,
  entidad_id INT NOT NULL,
  nombre VARCHAR(100) NOT NULL DEFAULT '',
  activo TINYINT(1) NOT NULL DEFAULT 1
);

CREATE TABLE log (
  id INT AUTO_INCREMENT PRIMARY KEY,
  fecha DATETIME NOT NULL,
  usuario_id INT NOT NULL DEFAULT 0,
  accion VARCHAR(100) NOT NULL DEFAULT '',
  tabla VARCHAR(100) NOT NULL DEFAULT '',
  registro_id INT NOT NULL DEFAULT 0,
  detalle TEXT NULL,
  adicionales TEXT NULL
);

-- Users: roles, branches of a user, self-service users, price lists.
CREATE TABLE rol (
  id INT AUTO_INCREMENT PRIMARY KEY,
  nombre VARCHAR(100) NOT NULL DEFAULT '',
  web TINYINT(1) NOT NULL DEFAULT 0
);

CREATE TABLE usuario_rol (
  id INT AUTO_INCREMENT PRIMARY KEY,
  usuario_id INT NOT NULL,
  rol_id INT NOT NULL
);

CREATE TABLE usuario_sucursal (
  id INT AUTO_INCREMENT PRIMARY KEY,
  usuario_id INT NOT NULL,
  sucursal_id INT NOT NULL
);

CREATE TABLE usuario_online (
  id INT AUTO_INCREMENT PRIMARY KEY,
  entidad_id INT NOT NULL,
  usuario VARCHAR(200) NOT NULL DEFAULT '',
  clave VARCHAR(64) NOT NULL DEFAULT ''
);

CREATE TABLE lista_precio (
  id INT AUTO_INCREMENT PRIMARY KEY,
  nombre VARCHAR(100) NOT NULL DEFAULT '',
  descripcion VARCHAR(255) NOT NULL DEFAULT '',
  baja TINYINT(1) NOT NULL DEFAULT 0
);

CREATE TABLE vehiculo (
  id INT AUTO_INCREMENT PRIMARY KEY,
  cliente_id INT NOT NULL,
  patente VARCHAR(20) NOT NULL DEFAULT ''
);

CREATE TABLE usuario_vehiculo (
  id INT AUTO_INCREMENT PRIMARY KEY,
  usuario_id INT NOT NULL,
  vehiculo_id INT NOT NULL
);

CREATE TABLE salutacion_categoria (
  id INT AUTO_INCREMENT PRIMARY KEY,
  descripcion VARCHAR(100) NOT NULL DEFAULT '',
  padre_id INT NOT NULL DEFAULT 0,
  baja TINYINT(1) NOT NULL DEFAULT 0,
  adicionales TEXT NULL
);

CREATE TABLE mail_permiso (
  id INT AUTO_INCREMENT PRIMARY KEY,
  mail_id INT NOT NULL,
  salutacion_categoria_id INT NOT NULL
);

-- Duplicate clients and credit data: client states and the credit data of FrmDatosCrediticios.
CREATE TABLE estado (
  id INT AUTO_INCREMENT PRIMARY KEY,
  estado VARCHAR(50) NOT NULL DEFAULT ''
);

CREATE TABLE dato_crediticio (
  id INT AUTO_INCREMENT PRIMARY KEY,
  entidad_id INT NOT NULL,
  estado_propiedad VARCHAR(100) NOT NULL DEFAULT '',
  pago_propiedad VARCHAR(50) NOT NULL DEFAULT '',
  habita_desde DATETIME NOT NULL DEFAULT '1900-01-01',
  fecha_fin DATETIME NOT NULL DEFAULT '1900-01-01',
  propietario VARCHAR(100) NOT NULL DEFAULT '',
  lugar_trabajo VARCHAR(100) NOT NULL DEFAULT '',
  relacion_laboral VARCHAR(50) NOT NULL DEFAULT '',
  fecha_ingreso DATETIME NOT NULL DEFAULT '1900-01-01',
  jubilado_caja VARCHAR(100) NOT NULL DEFAULT '',
  nro_beneficiario VARCHAR(30) NOT NULL DEFAULT '',
  ingresos DECIMAL(14,2) NOT NULL DEFAULT 0,
  ingresos_demostrables DECIMAL(14,2) NOT NULL DEFAULT 0,
  otros_ingresos DECIMAL(14,2) NOT NULL DEFAULT 0,
  observaciones TEXT NULL,
  tipopropiedad VARCHAR(50) NOT NULL DEFAULT '',
  tipo_propietario VARCHAR(50) NOT NULL DEFAULT '',
  domicilio_propiedad VARCHAR(200) NOT NULL DEFAULT '',
  domicilio_propiedad2 VARCHAR(200) NOT NULL DEFAULT '',
  valor_propiedad DECIMAL(14,2) NOT NULL DEFAULT 0,
  valor_propiedad2 DECIMAL(14,2) NOT NULL DEFAULT 0,
  renta_mensual DECIMAL(14,2) NOT NULL DEFAULT 0,
  renta_mensual2 DECIMAL(14,2) NOT NULL DEFAULT 0,
  gravamen DECIMAL(14,2) NOT NULL DEFAULT 0,
  gravamen2 DECIMAL(14,2) NOT NULL DEFAULT 0,
  ayn_acreedor_hipotecario VARCHAR(100) NOT NULL DEFAULT '',
  rodado_marca VARCHAR(50) NOT NULL DEFAULT '',
  rodado_modelo VARCHAR(50) NOT NULL DEFAULT '',
  patente VARCHAR(20) NOT NULL DEFAULT '',
  valor DECIMAL(14,2) NOT NULL DEFAULT 0,
  tipo_propietario_rodado VARCHAR(50) NOT NULL DEFAULT '',
  referenciascomerciales VARCHAR(270) NOT NULL DEFAULT '',
  autoriza_referencia TINYINT(1) NOT NULL DEFAULT 0,
  adicionales TEXT NULL
);

-- Fees, the members' register and vouchers: the vouchers other modules issue.
CREATE TABLE comprobante (
  id INT AUTO_INCREMENT PRIMARY KEY,
  proceso_id INT NOT NULL DEFAULT 0,
  tipo VARCHAR(30) NOT NULL DEFAULT '',
  nro_comprobante VARCHAR(13) NOT NULL DEFAULT '',
  entidad_id INT NOT NULL DEFAULT 0,
  importe DECIMAL(14,2) NOT NULL DEFAULT 0,
  KEY (nro_comprobante),
  KEY (entidad_id)
);

-- Communications: campaigns and templates (salutacion), their recipients (salutacion_linea) and attachments (foto rows
-- with a salutacion_id), the kinds of message in a tree (salutacion_categoria) and the editor's options (formulario_configuracion).
CREATE TABLE salutacion (
  id INT AUTO_INCREMENT PRIMARY KEY,
  empresa_id INT NOT NULL DEFAULT 0,
  sucursal_id INT NOT NULL DEFAULT 0,
  salutacion_categoria_id INT NOT NULL DEFAULT 0,
  nombre VARCHAR(100) NOT NULL DEFAULT '',
  observaciones TEXT NULL,
  fecha_desde DATETIME NOT NULL DEFAULT '1900-01-01',
  fecha_hasta DATETIME NOT NULL DEFAULT '1900-01-01',
  mail_id INT NOT NULL DEFAULT 0,
  asunto VARCHAR(255) NOT NULL DEFAULT '',
  mensaje MEDIUMTEXT NULL,
  usuario_id INT NOT NULL DEFAULT 0,
  fechahora DATETIME NOT NULL DEFAULT '1900-01-01',
  fechahora_confirmacion DATETIME NOT NULL DEFAULT '1900-01-01',
  fechahora_anulacion DATETIME NOT NULL DEFAULT '1900-01-01',
  adicionales TEXT NULL
);

CREATE TABLE salutacion_linea (
  id INT AUTO_INCREMENT PRIMARY KEY,
  salutacion_id INT NOT NULL,
  cliente_id INT NOT NULL,
  fecha_salutacion DATETIME NOT NULL DEFAULT '1900-01-01',
  fechahora_envio DATETIME NOT NULL DEFAULT '1900-01-01',
  KEY (salutacion_id)
);

CREATE TABLE formulario_configuracion (
  id INT AUTO_INCREMENT PRIMARY KEY,
  nombre_form VARCHAR(100) NOT NULL,
  adicionales TEXT NULL
);

-- Products (DlgProducto, AboutCombo): the category tree, products with their stock per branch, and combos.
CREATE TABLE rubro (
  id INT AUTO_INCREMENT PRIMARY KEY,
  descripcion VARCHAR(100) NOT NULL,
  rubro_padre_id INT NOT NULL DEFAULT 0,
  orden INT NOT NULL DEFAULT 0
);

CREATE TABLE producto (
  id INT AUTO_INCREMENT PRIMARY KEY,
  descripcion VARCHAR(150) NOT NULL,
  marca VARCHAR(100) NOT NULL DEFAULT '',
  cod_bar VARCHAR(50) NOT NULL DEFAULT '',
  cod_bar_proveedor VARCHAR(50) NOT NULL DEFAULT '',
  rubro_id INT NOT NULL DEFAULT 0,
  magnitud VARCHAR(10) NOT NULL DEFAULT 'u',
  costo DECIMAL(15,4) NOT NULL DEFAULT 0,
  margen DECIMAL(7,2) NOT NULL DEFAULT 0,
  alicuota_iva DECIMAL(5,2) NOT NULL DEFAULT 21
);

CREATE TABLE producto_stock (
  producto_id INT NOT NULL,
  sucursal_id INT NOT NULL,
  cantidad DECIMAL(15,4) NOT NULL DEFAULT 0,
  PRIMARY KEY (producto_id, sucursal_id)
);

CREATE TABLE combo (
  id INT AUTO_INCREMENT PRIMARY KEY,
  producto_id INT NOT NULL,
  nombre VARCHAR(100) NOT NULL DEFAULT '',
  descripcion VARCHAR(255) NOT NULL DEFAULT ''
);

CREATE TABLE combo_producto (
  id INT AUTO_INCREMENT PRIMARY KEY,
  combo_id INT NOT NULL,
  producto_id INT NOT NULL,
  cantidad DECIMAL(15,4) NOT NULL DEFAULT 1
);

-- FrmAsociado's companion tabs: the client's users by role and branch, and the document types of a photo.
CREATE TABLE cliente_usuario_sucursal (
  id INT AUTO_INCREMENT PRIMARY KEY,
  cliente_id INT NOT NULL,
  usuario_id INT NOT NULL DEFAULT 0,
  sucursal_id INT NOT NULL DEFAULT 0,
  permiso VARCHAR(100) NOT NULL DEFAULT ''
);

CREATE TABLE foto_caracteristica (
  id INT AUTO_INCREMENT PRIMARY KEY,
  foto_id INT NOT NULL,
  caracteristica_id INT NOT NULL
);

-- The associate card (FrmAsociado): IVA conditions with AFIP's ids, nutrition data and intolerances,
-- the sources a person came through, and the client's hobbies.
CREATE TABLE condicion_iva (
  id INT AUTO_INCREMENT PRIMARY KEY,
  nombre VARCHAR(60) NOT NULL,
  afip_id INT NOT NULL DEFAULT 0
);

CREATE TABLE cliente_nutricional (
  id INT AUTO_INCREMENT PRIMARY KEY,
  cliente_id INT NOT NULL,
  peso DECIMAL(6,2) NOT NULL DEFAULT 0,
  estatura DECIMAL(4,2) NOT NULL DEFAULT 0,
  diagnostico_nutricional VARCHAR(100) NOT NULL DEFAULT '',
  diagnostico_medico VARCHAR(255) NOT NULL DEFAULT '',
  medico_tratante VARCHAR(100) NOT NULL DEFAULT '',
  observaciones VARCHAR(255) NOT NULL DEFAULT '',
  experiencia_dietas VARCHAR(255) NOT NULL DEFAULT '',
  ingesta_alimentos_actual VARCHAR(100) NOT NULL DEFAULT '',
  tipo_dieta VARCHAR(100) NOT NULL DEFAULT '',
  alimentos_restringidos VARCHAR(255) NOT NULL DEFAULT '',
  intolerancias_alimentarias VARCHAR(255) NOT NULL DEFAULT ''
);

CREATE TABLE cliente_intolerancias (
  id INT AUTO_INCREMENT PRIMARY KEY,
  cliente_id INT NOT NULL,
  cliente_intolerancia_producto_id INT NOT NULL DEFAULT 0,
  cliente_intolerancia_rubro_id INT NOT NULL DEFAULT 0
);

CREATE TABLE motivacion (
  id INT AUTO_INCREMENT PRIMARY KEY,
  entidad_id INT NOT NULL,
  fuente_id INT NOT NULL,
  fecha_alta DATETIME NOT NULL DEFAULT '1900-01-01'
);

CREATE TABLE cliente_hobbie (
  id INT AUTO_INCREMENT PRIMARY KEY,
  cliente_id INT NOT NULL,
  hobbie_id INT NOT NULL
);
