<?xml version="1.0" encoding="UTF-8"?>
<!-- Original chain of the SAT's TimbreFiscalDigital 1.1 stamp:
     ||Version|UUID|FechaTimbrado|RfcProvCertif|Leyenda|SelloCFD|NoCertificadoSAT||
     Leyenda only when present. Spaces inside each value are normalized. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform" xmlns:tfd="http://www.sat.gob.mx/TimbreFiscalDigital">
  <xsl:output method="text" version="1.0" encoding="UTF-8" indent="no"/>
  <xsl:template match="/">
    <xsl:text>||</xsl:text>
    <xsl:apply-templates select="//tfd:TimbreFiscalDigital"/>
    <xsl:text>||</xsl:text>
  </xsl:template>
  <xsl:template match="tfd:TimbreFiscalDigital">
    <xsl:value-of select="normalize-space(@Version)"/>
    <xsl:call-template name="campo"><xsl:with-param name="valor" select="@UUID"/></xsl:call-template>
    <xsl:call-template name="campo"><xsl:with-param name="valor" select="@FechaTimbrado"/></xsl:call-template>
    <xsl:call-template name="campo"><xsl:with-param name="valor" select="@RfcProvCertif"/></xsl:call-template>
    <xsl:if test="@Leyenda">
      <xsl:call-template name="campo"><xsl:with-param name="valor" select="@Leyenda"/></xsl:call-template>
    </xsl:if>
    <xsl:call-template name="campo"><xsl:with-param name="valor" select="@SelloCFD"/></xsl:call-template>
    <xsl:call-template name="campo"><xsl:with-param name="valor" select="@NoCertificadoSAT"/></xsl:call-template>
  </xsl:template>
  <xsl:template name="campo">
    <xsl:param name="valor"/>
    <xsl:text>|</xsl:text>
    <xsl:value-of select="normalize-space($valor)"/>
  </xsl:template>
</xsl:stylesheet>
