<?xml version="1.0" encoding="utf-8"?>
<!-- The HTML report of a sweep: cReportManager transforms cSweepInfo's XML with it. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="html" indent="yes"/>
  <xsl:template match="/cSweepInfo">
    <html>
      <head><title>ElnetecSweep report - <xsl:value-of select="SweepName"/></title></head>
      <body>
        <h1>ElnetecSweep report - <xsl:value-of select="SweepName"/></h1>
        <p>Schedule <xsl:value-of select="ScheduleName"/>, run on <xsl:value-of select="SweepDate"/> by <xsl:value-of select="User"/> on <xsl:value-of select="Machine"/>.</p>
        <p>Location: <xsl:value-of select="Options/BackupSettings/Location"/></p>
        <table border="1">
          <tr><th></th><th>Files</th><th>Size</th><th>Registry keys</th></tr>
          <tr><td>Estimate</td><td><xsl:value-of select="Results/Estimate/Files"/></td><td><xsl:value-of select="Results/Estimate/SizeFormatted"/></td><td><xsl:value-of select="Results/Estimate/RegistryKeys"/></td></tr>
          <tr><td>Actual</td><td><xsl:value-of select="Results/Actual/Files"/></td><td><xsl:value-of select="Results/Actual/SizeFormatted"/></td><td><xsl:value-of select="Results/Actual/RegistryKeys"/></td></tr>
        </table>
        <p>Skipped <xsl:value-of select="Results/Skipped"/>, errored <xsl:value-of select="Results/Errored"/>;
           warnings <xsl:value-of select="Results/Warnings"/>, errors <xsl:value-of select="Results/Errors"/>, fatals <xsl:value-of select="Results/Fatals"/>.</p>
        <p>Scan <xsl:value-of select="Results/ScanTimes/DurationString"/>, clean <xsl:value-of select="Results/DeleteTimes/DurationString"/>, sweep <xsl:value-of select="Results/SweepTimes/DurationString"/>, in all <xsl:value-of select="Results/TotalDurationString"/>.</p>
        <h2>Processing messages</h2>
        <ul><xsl:for-each select="ProcessingInfo/string"><li><xsl:value-of select="."/></li></xsl:for-each></ul>
      </body>
    </html>
  </xsl:template>
</xsl:stylesheet>
